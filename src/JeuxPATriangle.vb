''' <summary>
''' Runs a timed geometry quiz on a single form: the player picks a triangle kind, is given randomly
''' sized sides and a height, and must type the perimeter and the area. Choosing a kind in
''' TypeTriangle, or clicking BtnOperation, generates a problem. It writes the numbers both into
''' unit-suffixed display labels and into the bare-number labels Lon1, Lon2, Lon3 and Haut, clears
''' the answers and restarts the countdown held in Chrono at 180. BtnReponse reads those bare-number
''' labels back, builds the expected answers as text, compares them as strings with Reponse and
''' Reponse2, and shows one of four outcomes. Timer1_Tick counts Chrono down and ends the round as
''' lost when it reaches zero. The handlers share no variables of their own; all game state sits in
''' control text, visibility and enabled flags.
''' </summary>
Public Class JeuxPATriangle

    ''' <summary>
    ''' Puts the form into its idle state and fills the triangle-kind list. No problem exists until
    ''' the player picks a kind, so every outcome panel, drawing and hidden answer label starts
    ''' hidden, while the masks and both buttons start visible.
    ''' </summary>
    Private Sub JeuxPATriangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'visibilité element
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        ' The masks start shown during play and are hidden only when a round ends in
        ' BtnReponse_Click, so their state separates a running round from a finished one.
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        ' None of the four drawings shows until a kind is chosen, because only the
        ' SelectedIndexChanged branches turn one of them on.
        TriangleQuelconque.Visible = False
        TriangleIsocele.Visible = False
        TriangleEquilateral.Visible = False
        TriangleRectangle.Visible = False
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        ' Clearing the solution lines and the player's boxes here matters only for the first
        ' display; each later problem clears them again in its own branch.
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        ' details de la liste de la forme dans le pictureBox forme
        Dim Choix As String = "Choice"
        Dim TriangleGene As String = "Unspecified"
        Dim IsocelesSpe As String = "Isosceles"
        Dim EquilateralSpe As String = "Equilateral"
        Dim RectangleSpe As String = "Rectangle"
        'insertion dans la list picturebox forme
        Me.TypeTriangle.Items.AddRange(New Object() {Choix, TriangleGene, IsocelesSpe, EquilateralSpe, RectangleSpe})
        ' Setting the index raises SelectedIndexChanged, but index 0 matches none of its four
        ' branches, so no problem is generated and the timer is not started.
        TypeTriangle.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Generates a fresh problem whenever the selected kind changes. Each kind has its own
    ''' independent If block, and index 0 falls through all of them and changes nothing. The same
    ''' generation code is repeated in BtnOperation_Click, so any change to a formula or a range
    ''' must be made in both handlers to keep them producing the same kind of problem.
    ''' </summary>
    Private Sub TypeTriangle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged
        'triangle quelconque
        If (TypeTriangle.SelectedIndex = 1) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            ' Exactly one of the four drawings is made visible, the one matching the selected
            ' kind.
            TriangleQuelconque.Visible = True
            TriangleIsocele.Visible = False
            TriangleEquilateral.Visible = False
            TriangleRectangle.Visible = False
            Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = True
            Masquer2.Visible = True
            ' During play masquer1 and Masquer2 are shown and Masquer3 is hidden; the end-of-round
            ' branches in BtnReponse_Click hide all three.
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val2 As Integer
            Dim Val3 As Integer
            Dim Val4 As Integer
            Dim Val5 As Integer
            Dim Val6 As Integer
            Dim Val7 As Integer
            'valeur alleatoire
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(15 * Rnd()) gives 0 to 14, Int(10 * Rnd())
            ' gives 0 to 9 and Int(5 * Rnd()) gives 0 to 4. Adding 0 leaves the value unchanged.
            Val1 = Int(15 * (Rnd() + 0))
            Val2 = Int(10 * (Rnd() + 0))
            Val3 = Int(5 * (Rnd() + 0))
            'calcul
            Val5 = Int(50 * (Rnd() + 0)) + 20
            Val6 = Val5 - 10 + Val1
            Val7 = Val5 - 5 + Val2
            ' Resulting ranges: second side Val5-10 to Val5+4, third side Val5-5 to Val5+4, height
            ' Val5-15 to Val5-11. Example: Val5 = 40, Val1 = 3, Val2 = 7 and Val3 = 2 give sides
            ' 40, 33 and 42 and a height of 27.
            Val4 = Val5 - 15 + Val3
            'affichage logique
            Longueur1.Text = Val5.ToString & "m"
            Longueur2.Text = Val6.ToString & "m"
            Longueur3.Text = Val7.ToString & "m"
            Hauteur.Text = Val4.ToString & "m"
            ' Assigning an Integer to Text converts it to its plain digits. These four labels are
            ' the only place the problem survives between this handler and BtnReponse_Click, so
            ' the answer check always uses the last problem generated.
            Lon1.Text = Val5
            Lon2.Text = Val6
            Lon3.Text = Val7
            Haut.Text = Val4
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        'triangle isocele
        If (TypeTriangle.SelectedIndex = 2) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            TriangleQuelconque.Visible = False
            TriangleIsocele.Visible = True
            TriangleEquilateral.Visible = False
            TriangleRectangle.Visible = False
            Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val2 As Integer
            Dim Val3 As Integer
            Dim Val4 As Integer
            Dim Val5 As Integer
            Dim Val6 As Integer
            Randomize()
            'valeur alleatoire
            Val1 = Int(5 * (Rnd() + 0)) + 5
            Val2 = Int(5 * (Rnd() + 0)) + 5
            Val6 = Int(50 * (Rnd() + 0)) + 25
            'calcul
            Val4 = Val6
            ' The base, placed in Lon3, is the repeated side shortened by Val1, so it lies 5 to 9
            ' below it.
            Val5 = Val6 - Val1
            ' Height = side - Val2 - Val1 + 5, which is always at least 25 - 9 - 9 + 5 = 12.
            ' Example: a side of 30 with Val1 = 6 and Val2 = 8 gives a base of 24 and a height of
            ' 21.
            Val3 = Val6 - Val2 - Val1 + 5
            'affichage logique
            Longueur1.Text = Val6.ToString & "m"
            Longueur2.Text = Val4.ToString & "m"
            Longueur3.Text = Val5.ToString & "m"
            Hauteur.Text = Val3.ToString & "m"
            ' The mapping Lon1 = side, Lon2 = side, Lon3 = base, Haut = height is what makes the
            ' shared area formula in BtnReponse_Click (Lon3 × Haut / 2) use the base.
            Lon1.Text = Val6
            Lon2.Text = Val4
            Lon3.Text = Val5
            Haut.Text = Val3
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        'triangle equilateral
        If (TypeTriangle.SelectedIndex = 3) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            TriangleQuelconque.Visible = False
            TriangleIsocele.Visible = False
            TriangleEquilateral.Visible = True
            TriangleRectangle.Visible = False
            Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val4 As Integer
            Dim Val5 As Integer
            Dim Val6 As Integer
            Dim Val7 As Integer
            'valeur alleatoire
            Randomize()
            ' Val1 falls in 0 to 9 and the side Val5 falls in 20 to 69. All three sides are copied
            ' from Val5.
            Val1 = Int(10 * (Rnd() + 0))
            Val5 = Int(50 * (Rnd() + 0)) + 20
            Val6 = Val5
            Val7 = Val5
            'calcul
            Val4 = Val5 - Val1
            'affichage logique
            Longueur1.Text = Val5.ToString & "m"
            Longueur2.Text = Val6.ToString & "m"
            Longueur3.Text = Val7.ToString & "m"
            Hauteur.Text = Val4.ToString & "m"
            Lon1.Text = Val5
            Lon2.Text = Val6
            Lon3.Text = Val7
            Haut.Text = Val4
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        'triangle rectangle
        If (TypeTriangle.SelectedIndex = 4) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            TriangleQuelconque.Visible = False
            TriangleIsocele.Visible = False
            TriangleEquilateral.Visible = False
            TriangleRectangle.Visible = True
            ' The right-angled drawing hides Longueur2. This branch never writes Longueur2, so the
            ' label keeps the previous problem's text while hidden.
            Longueur2.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val2 As Integer
            Dim Val3 As Integer
            Dim Val5 As Integer
            'valeur alleatoire
            Randomize()
            ' Val1 is a scale factor from 1 to 20, and the sides are that factor times 3, 4 and 5.
            Val1 = Int(20 * (Rnd() + 0)) + 1
            'calcul
            Val2 = 3 * Val1
            Val3 = 4 * Val1
            Val5 = 5 * Val1
            'affichage logique
            Longueur1.Text = Val2.ToString & "m"
            Longueur3.Text = Val3.ToString & "m"
            Hauteur.Text = Val5.ToString & "m"
            ' Lon2 receives 5k and Lon3 receives 4k, while Haut receives 3k. The area check then
            ' computes 4k × 3k / 2 = 6k², which is always a whole number. The Hauteur label shows
            ' 5k, not the 3k held in Haut.
            Lon1.Text = Val2
            Lon2.Text = Val5
            Lon3.Text = Val3
            Haut.Text = Val2
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Checks the player's two answers against values recomputed from Lon1, Lon2, Lon3 and Haut,
    ''' shows the worked solution, and picks one of four outcomes. Every kind uses the same
    ''' formulas: the perimeter is the sum of the three Lon labels and the area is Lon3 × Haut / 2.
    ''' After that, a time-up check can override the displayed outcome. With index 0 selected, only
    ''' that last check runs.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        'triangle quelconque
        If (TypeTriangle.SelectedIndex = 1) Then
            'calve valeur
            Dim Val1 As Integer
            Dim Val2 As Double

            'calcul réponse 1
            Val1 = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)
            ' The division is floating point, so an odd product gives a .5 result; rounding to 3
            ' places never changes such a value. Example: 42 × 27 = 1134, and 1134 / 2 = 567. With
            ' 41 × 27 the result would be 553.5.
            Val2 = Math.Round((Int(Lon3.Text) * Int(Haut.Text)) / 2, 3)
            ' The expected answers are stored as text with their units, so the player must type
            ' exactly "115m" and "567m²". A space, a different unit or a missing suffix counts as
            ' wrong, and an empty box never matches.
            Tampon1Ok.Text = Val1.ToString & "m"
            ' Double.ToString uses the current culture, so a .5 area must be typed with that
            ' culture's decimal separator, for example "553,5m²" under a French culture.
            Tampon2Ok.Text = Val2.ToString & "m²"
            'affichage
            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m" & " + " & Int(Lon2.Text).ToString & "m" & " + " & Int(Lon3.Text).ToString & "m" & " = " & Val1.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m" & " x " & Int(Haut.Text).ToString & "m" & ") / 2 = " & Val2.ToString & "m²"

            ' The four conditions cover all four combinations of perimeter right or wrong and area
            ' right or wrong, so exactly one of the blocks below runs. The first one, both right,
            ' shows the success image and text.
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                'bon résultat image (trouver)
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = True
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                ' Hiding all three masks marks the round as finished; masks are shown again only
                ' when a new problem is generated.
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            ' Both wrong: the general failure image and text are shown.
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                TriangleQuelconque.Visible = True
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
            End If
            ' Perimeter right but area wrong: only the RaterSurface message is shown, not the
            ' general failure image.
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterSurface.Visible = True
                TriangleQuelconque.Visible = True
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            ' Perimeter wrong but area right: only the RaterPerimetre message is shown.
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterPerimetre.Visible = True
                TriangleQuelconque.Visible = True
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
        End If
        'triangle isocele
        If (TypeTriangle.SelectedIndex = 2) Then
            'calve valeur
            Dim Val1 As Integer
            Dim Val2 As Double

            'calcul réponse 1
            Val1 = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)
            Val2 = Math.Round((Int(Lon3.Text) * Int(Haut.Text)) / 2, 3)
            Tampon1Ok.Text = Val1.ToString & "m"
            Tampon2Ok.Text = Val2.ToString & "m²"
            'affichage
            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m" & " + " & Int(Lon2.Text).ToString & "m" & " + " & Int(Lon3.Text).ToString & "m" & " = " & Val1.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m" & " x " & Int(Haut.Text).ToString & "m" & ") / 2 = " & Val2.ToString & "m²"
            'quand il trouve bien le resultat
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                'bon résultat image (trouver)
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = True
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = True
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
            End If
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterSurface.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = True
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterPerimetre.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = True
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
        End If
        'triangle equilateral
        If (TypeTriangle.SelectedIndex = 3) Then
            'calve valeur
            Dim Val3 As Integer
            Dim Val4 As Double

            'calcul réponse 1
            Val3 = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)
            Val4 = Math.Round((Int(Lon3.Text) * Int(Haut.Text)) / 2, 3)
            Tampon1Ok.Text = Val3.ToString & "m"
            Tampon2Ok.Text = Val4.ToString & "m²"
            'affichage
            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m" & " + " & Int(Lon2.Text).ToString & "m" & " + " & Int(Lon3.Text).ToString & "m" & " = " & Val3.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m" & " x " & Int(Haut.Text).ToString & "m" & ") / 2 = " & Val4.ToString & "m²"
            'quand il trouve bien le resultat
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                'bon résultat image (trouver)
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = True
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = True
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
            End If
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterSurface.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = True
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterPerimetre.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = True
                TriangleRectangle.Visible = False
                Longueur2.Visible = True
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
        End If
        'triangle rectangle
        If (TypeTriangle.SelectedIndex = 4) Then
            'calve valeur
            Dim Val1 As Integer
            Dim Val2 As Double

            'calcul réponse 1
            Val1 = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)
            Val2 = Math.Round((Int(Lon3.Text) * Int(Haut.Text)) / 2, 3)
            Tampon1Ok.Text = Val1.ToString & "m"
            Tampon2Ok.Text = Val2.ToString & "m²"
            'affichage
            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m" & " + " & Int(Lon2.Text).ToString & "m" & " + " & Int(Lon3.Text).ToString & "m" & " = " & Val1.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m" & " x " & Int(Haut.Text).ToString & "m" & ") / 2 = " & Val2.ToString & "m²"
            'quand il trouve bien le resultat
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                'bon résultat image (trouver)
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = True
                ' Longueur2 stays hidden in every right-angled outcome, matching how the problem
                ' was displayed.
                Longueur2.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = True
                Longueur2.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
            End If
            If (Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text <> Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterSurface.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = True
                Longueur2.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
            If (Reponse.Text <> Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text) Then
                'stop
                Timer1.Stop()
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                RaterPerimetre.Visible = True
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = True
                Longueur2.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
            End If
        End If
        ' After time-up the solution is shown, but the time-up result stays.
        If Chrono.Text = "0" Then
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TexteRater.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Generates a new problem of the currently selected kind without changing the selection. It
    ''' applies the same ranges and label mapping as TypeTriangle_SelectedIndexChanged, and it does
    ''' nothing while the placeholder at index 0 is selected.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'triangle quelconque
        If (TypeTriangle.SelectedIndex = 1) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            TriangleQuelconque.Visible = True
            TriangleIsocele.Visible = False
            TriangleEquilateral.Visible = False
            TriangleRectangle.Visible = False
            Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val2 As Integer
            Dim Val3 As Integer
            Dim Val4 As Integer
            Dim Val5 As Integer
            Dim Val6 As Integer
            Dim Val7 As Integer
            'valeur alleatoire
            Randomize()
            ' Same ranges as the selection handler: 0 to 14, 0 to 9 and 0 to 4 for the offsets,
            ' and 20 to 69 for the first side.
            Val1 = Int(15 * (Rnd() + 0))
            Val2 = Int(10 * (Rnd() + 0))
            Val3 = Int(5 * (Rnd() + 0))
            'calcul
            Val5 = Int(50 * (Rnd() + 0)) + 20
            Val6 = Val5 - 10 + Val1
            Val7 = Val5 - 5 + Val2
            Val4 = Val5 - 15 + Val3
            'affichage logique
            Longueur1.Text = Val5.ToString & "m"
            Longueur2.Text = Val6.ToString & "m"
            Longueur3.Text = Val7.ToString & "m"
            Hauteur.Text = Val4.ToString & "m"
            Lon1.Text = Val5
            Lon2.Text = Val6
            Lon3.Text = Val7
            Haut.Text = Val4
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        'triangle isocele
        If (TypeTriangle.SelectedIndex = 2) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TriangleQuelconque.Visible = False
            TriangleIsocele.Visible = True
            TriangleEquilateral.Visible = False
            TriangleRectangle.Visible = False
            Longueur2.Visible = True
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val2 As Integer
            Dim Val3 As Integer
            Dim Val4 As Integer
            Dim Val5 As Integer
            Dim Val6 As Integer
            Randomize()
            'valeur alleatoire
            Val1 = Int(5 * (Rnd() + 0)) + 5
            Val2 = Int(5 * (Rnd() + 0)) + 5
            Val6 = Int(50 * (Rnd() + 0)) + 25
            'calcul
            Val4 = Val6
            Val5 = Val6 - Val1
            Val3 = Val6 - Val2 - Val1 + 5
            'affichage logique
            Longueur1.Text = Val6.ToString & "m"
            Longueur2.Text = Val4.ToString & "m"
            Longueur3.Text = Val5.ToString & "m"
            Hauteur.Text = Val3.ToString & "m"
            Lon1.Text = Val6
            Lon2.Text = Val4
            Lon3.Text = Val5
            Haut.Text = Val3
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        'triangle equilateral
        If (TypeTriangle.SelectedIndex = 3) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TriangleQuelconque.Visible = False
            TriangleIsocele.Visible = False
            TriangleEquilateral.Visible = True
            TriangleRectangle.Visible = False
            Longueur2.Visible = True
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val4 As Integer
            Dim Val5 As Integer
            Dim Val6 As Integer
            Dim Val7 As Integer
            'valeur alleatoire
            Randomize()
            ' Same equilateral ranges as the selection handler: a side from 20 to 69 and a height
            ' 0 to 9 below it.
            Val1 = Int(10 * (Rnd() + 0))
            Val5 = Int(50 * (Rnd() + 0)) + 20
            Val6 = Val5
            Val7 = Val5
            'calcul
            Val4 = Val5 - Val1
            'affichage logique
            Longueur1.Text = Val5.ToString & "m"
            Longueur2.Text = Val6.ToString & "m"
            Longueur3.Text = Val7.ToString & "m"
            Hauteur.Text = Val4.ToString & "m"
            Lon1.Text = Val5
            Lon2.Text = Val6
            Lon3.Text = Val7
            Haut.Text = Val4
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
        'triangle rectangle
        If (TypeTriangle.SelectedIndex = 4) Then
            'visibilité element
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            RaterSurface.Visible = False
            RaterPerimetre.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TriangleQuelconque.Visible = False
            TriangleIsocele.Visible = False
            TriangleEquilateral.Visible = False
            TriangleRectangle.Visible = True
            Longueur2.Visible = False
            masquer1.Visible = True
            Masquer2.Visible = True
            Masquer3.Visible = False
            'temps
            Timer1.Start()
            Chrono.Text = "180"
            'valeur entier variable
            Dim Val1 As Integer
            Dim Val2 As Integer
            Dim Val3 As Integer
            Dim Val5 As Integer
            'valeur alleatoire
            Randomize()
            ' Same right-angled scale factor from 1 to 20; the sides become 3k, 4k and 5k.
            Val1 = Int(20 * (Rnd() + 0)) + 1
            'calcul
            Val2 = 3 * Val1
            Val3 = 4 * Val1
            Val5 = 5 * Val1
            'affichage logique
            Longueur1.Text = Val2.ToString & "m"
            Longueur3.Text = Val3.ToString & "m"
            Hauteur.Text = Val5.ToString & "m"
            ' Keeps the same mapping as the selection handler, Lon2 = 5k, Lon3 = 4k and Haut = 3k,
            ' so the area check yields 6k².
            Lon1.Text = Val2
            Lon2.Text = Val5
            Lon3.Text = Val3
            Haut.Text = Val2
            'fin jeu
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts the round down by one on each tick and ends it when the count reaches zero. The real
    ''' duration is 180 ticks times the timer's interval.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The subtraction converts Chrono's text to a number and writes the result back as text.
        ' This implicit conversion compiles only with Option Strict off.
        Chrono.Text -= 1
        ' The text is compared with the number 0 by converting it, so the round ends on the tick
        ' that writes "0".
        If (Chrono.Text = 0) Then
            ' Stopping here keeps the count from going below zero, which would make the "0" check
            ' in BtnReponse_Click miss.
            Timer1.Stop()
            'bon résultat image (Raté)
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' Only the answer boxes are disabled. BtnReponse stays visible, so the player can
            ' still click it to see the worked solution, and its time-up block then keeps the lost
            ' state on screen.
            Reponse.Enabled = False
            Reponse2.Enabled = False
        End If
    End Sub
End Class
