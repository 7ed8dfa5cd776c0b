''' <summary>
''' Runs a timed exercise in which the user computes the perimeter and area of a randomly sized
''' triangle of the type chosen in TypeTriangle. Choosing a type, or clicking BtnOperation, draws
''' new integer dimensions and writes them twice: into the Longueur1–Longueur3 and Hauteur labels
''' with an "m" suffix for display, and as bare numbers into Lon1–Lon3 and Haut. It then clears the
''' previous answers and starts Timer1 with Chrono at "120". BtnReponse_Click reads only Lon1–Lon3
''' and Haut to build the expected strings, compares them with the two answer boxes and shows one of
''' four outcomes. Timer1_Tick counts Chrono down and ends the round at zero. All four handlers
''' share state only through these controls' Text and Visible properties.
''' </summary>
Public Class JeuxPFTriangle

    ''' <summary>
    ''' Puts the form in its idle state: no result image or message, masks shown, no triangle
    ''' drawing, inputs enabled and empty. It then fills the type list, so no exercise exists until
    ''' a type is picked.
    ''' </summary>
    Private Sub JeuxPFTriangle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False


        ' The three masks stay visible while no answer has been checked. Every outcome branch in
        ' BtnReponse_Click hides all three again.
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = True

        ' Tampon1Ok and Tampon2Ok receive the expected perimeter and area strings in
        ' BtnReponse_Click. They stay hidden and act only as comparison buffers.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False


        TriangleQuelconque.Visible = False
        TriangleIsocele.Visible = False
        TriangleEquilateral.Visible = False
        TriangleRectangle.Visible = False

        TempsFini.Visible = False

        BtnOperation.Visible = True
        BtnReponse.Visible = True

        Reponse.Enabled = True
        Reponse2.Enabled = True

        ' ReponseOk and Reponse2Ok later receive the worked formulas, so they start empty.
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""

        Reponse.Text = ""
        Reponse2.Text = ""

        ' The order of these items fixes the SelectedIndex values that every handler tests: 1
        ' Quelconque, 2 Isocèle, 3 Equilatéral, 4 Rectangle. Index 0 is a prompt that matches no
        ' branch.
        Dim Choix As String = "Choix"
        Dim Quelconque As String = "Quelconque"
        Dim Isocèle As String = "Isocèle"
        Dim Equilatéral As String = "Equilatéral"
        Dim Rectangle As String = "Rectangle"
        TypeTriangle.Items.AddRange(New Object() {Choix, Quelconque, Isocèle, Equilatéral, Rectangle})
        ' Moving the selection from -1 to 0 raises SelectedIndexChanged, but index 0 matches none
        ' of its branches, so no timer starts and no dimensions are drawn here.
        TypeTriangle.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Starts a fresh round whenever the type changes, one If block per type. BtnOperation_Click
    ''' repeats these same four blocks, so any change to the ranges, the label mapping or the reset
    ''' steps must be made in both handlers.
    ''' </summary>
    Private Sub TypeTriangle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeTriangle.SelectedIndexChanged

        ' Scalene case. The three sides and the height are offsets from one random base length, so
        ' they stay in the same size range without being equal.
        If Me.TypeTriangle.SelectedIndex = 1 Then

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
            Me.Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

            masquer1.Visible = True
            Masquer2.Visible = True

            ' During a round only masquer1 and Masquer2 are shown, and Masquer3 stays hidden.
            Masquer3.Visible = False


            ' Timer1 is started before Chrono is reset, but the Tick handler only decrements
            ' whatever Chrono holds. A fresh round therefore always counts down from "120", even
            ' if the previous round stopped at "0".
            Timer1.Start()

            Chrono.Text = "120"
            Dim longtot, cpl2, cpl3, Haut, Longueur1, Longueur2, Longueur3 As Integer
            Dim Decimal1, Decimal2, Decimal3 As Integer

            ' Randomize reseeds Rnd from the system timer, so each round gets a different
            ' sequence. Rnd returns a value in [0, 1), so Int(n * Rnd()) gives a whole number from
            ' 0 to n - 1.
            Randomize()
            ' The ranges are Decimal1 0–14, Decimal2 0–9 and Decimal3 0–4.
            Decimal1 = Int(15 * (Rnd() + 0))
            Decimal2 = Int(10 * (Rnd() + 0))
            Decimal3 = Int(5 * (Rnd() + 0))


            ' Longueur1 is 20–69. That gives Longueur2 in Longueur1-10..+4, Longueur3 in
            ' Longueur1-5..+4 and Haut in Longueur1-15..-11, so the smallest height is 5. Example:
            ' Longueur1 = 30 with Decimal1 = 7, Decimal2 = 3 and Decimal3 = 2 gives sides 30, 27,
            ' 28 and height 17.
            Longueur1 = Int(50 * (Rnd() + 0)) + 20
            Longueur2 = Longueur1 - 10 + Decimal1
            Longueur3 = Longueur1 - 5 + Decimal2
            Haut = Longueur1 - 15 + Decimal3

            ' These labels are for display only. The local variables shadow the same-named
            ' controls, so the controls must be reached through Me.
            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur2.Text = Longueur2.ToString & "m"
            Me.Longueur3.Text = Longueur3.ToString & "m"
            Me.Hauteur.Text = Haut.ToString & "m"

            ' Lon1–Lon3 and Haut get the bare integers, converted implicitly to text.
            ' BtnReponse_Click parses exactly these four fields, so they must stay free of units.
            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Longueur2
            Me.Lon3.Text = Longueur3
            Me.Haut.Text = Haut

            TempsFini.Visible = False

            BtnOperation.Visible = True
            BtnReponse.Visible = True

            Reponse.Enabled = True
            Reponse2.Enabled = True

            ' Clears the previous round's formulas and answers, so a stale answer cannot match the
            ' new expected values.
            ReponseOk.Text = ""
            Reponse2Ok.Text = ""

            Reponse.Text = ""
            Reponse2.Text = ""
        End If

        ' Isosceles case. Longueur1 and Longueur2 are equal, and the base Longueur3 is shorter by
        ' cpl.
        If Me.TypeTriangle.SelectedIndex = 2 Then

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
            Me.Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False


            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False


            Timer1.Start()
            Chrono.Text = "120"

            Dim longtot, cpl, Haut, Longueur1, Longueur2, Longueur3 As Integer
            Dim cpl2, cpl3 As Integer
            Randomize()
            ' cpl and cpl2 are each 5–9, and Longueur1 is 25–74.
            cpl = Int(5 * (Rnd() + 0)) + 5
            cpl2 = Int(5 * (Rnd() + 0)) + 5
            Longueur1 = Int(50 * (Rnd() + 0)) + 25
            Longueur2 = Longueur1
            Longueur3 = Longueur1 - cpl
            ' Haut ranges from Longueur1-13 to Longueur1-5. Example: Longueur1 = 40, cpl = 6 and
            ' cpl2 = 8 give sides 40, 40, 34 and height 31.
            Haut = Longueur1 - cpl2 - cpl + 5

            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur2.Text = Longueur2.ToString & "m"
            Me.Longueur3.Text = Longueur3.ToString & "m"
            Me.Hauteur.Text = Haut.ToString & "m"

            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Longueur2
            Me.Lon3.Text = Longueur3
            Me.Haut.Text = Haut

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

        ' Equilateral case. All three sides equal Longueur1, and cpl serves as the height.
        If Me.TypeTriangle.SelectedIndex = 3 Then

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
            Me.Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            Dim longtot, Longueur1, Longueur2, Longueur3, cpl, Decimal1 As Integer
            Randomize()
            ' Decimal1 is 0–9, so cpl runs from Longueur1-9 up to Longueur1 itself, and is at
            ' least 11. Example: Longueur1 = 30 and Decimal1 = 4 give sides of 30 and a height of
            ' 26.
            Decimal1 = Int(10 * (Rnd() + 0))
            Longueur1 = Int(50 * (Rnd() + 0)) + 20
            Longueur2 = Longueur1
            Longueur3 = Longueur1
            cpl = Longueur1 - Decimal1

            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur2.Text = Longueur2.ToString & "m"
            Me.Longueur3.Text = Longueur3.ToString & "m"
            ' The height label and the Haut field both take cpl, not a Haut variable, because this
            ' block declares none.
            Me.Hauteur.Text = cpl.ToString & "m"

            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Longueur2
            Me.Lon3.Text = Longueur3
            Me.Haut.Text = cpl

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

        ' Right-triangle case. Only three lengths exist, so the Longueur2 label is hidden and its
        ' text is left untouched.
        If Me.TypeTriangle.SelectedIndex = 4 Then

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
            Me.Longueur2.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False

            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            Dim Haut, Longueur1, Longueur2, Longueur3, cpl, Decimal1 As Integer
            Randomize()
            ' Decimal1 is a scale factor k from 1 to 20, and the sides are 3k, 4k and 5k. Example:
            ' k = 2 gives 6, 8 and 10.
            Decimal1 = Int(20 * (Rnd() + 0)) + 1
            Longueur1 = 3 * Decimal1
            Longueur2 = 4 * Decimal1
            Haut = 5 * Decimal1

            Me.Longueur1.Text = Longueur1.ToString & "m"
            ' The 4k side goes into the Longueur3 label and 5k into the Hauteur label. Longueur2
            ' is not written because it is hidden.
            Me.Longueur3.Text = Longueur2.ToString & "m"
            Me.Hauteur.Text = Haut.ToString & "m"

            ' The fields are mapped so the generic formulas in BtnReponse_Click still work. The
            ' sum Lon1 + Lon2 + Lon3 is 3k + 5k + 4k = 12k, and Lon3 × Haut / 2 is 4k × 3k / 2 =
            ' 6k². Example: k = 2 gives 24 and 24.
            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Haut
            Me.Lon3.Text = Longueur2
            Me.Haut.Text = Longueur1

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
    ''' Checks both answers for the current type. It builds the expected strings from Lon1–Lon3 and
    ''' Haut, writes the worked formulas, then sets exactly one outcome display. Every type uses the
    ''' same two formulas: the perimeter is the sum of the three fields and the area is Lon3 × Haut
    ''' / 2. The generators make these fit each type by how they fill the fields.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click

        ' Every type block follows the same order: compute, write the expected strings, write the
        ' formulas, then test four answer combinations.
        If TypeTriangle.SelectedIndex = 1 Then

            Dim CalculPerimetre, CalculSurface, Perimetre, Surface As Double

            Dim longtot As Integer

            ' Int converts the label text to a number before adding, so the fields must hold plain
            ' numbers.
            longtot = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)

            ' For this type the area is stored in the variable named Perimetre. Half a product of
            ' whole numbers ends in .0 or .5, so rounding to three places never changes it.
            ' Example: 28 × 17 / 2 = 238.
            Perimetre = Math.Round(((Int(Lon3.Text) * Int(Haut.Text)) / 2), 3)

            ' The user's answer must match these strings character for character, unit included.
            ' With sides 30, 27 and 28 that means typing "85m" and "238m²". An area ending in .5
            ' is formatted with the current culture's decimal separator, so the answer must use
            ' that separator too.
            Tampon1Ok.Text = longtot.ToString + "m"
            Tampon2Ok.Text = Perimetre.ToString + "m²"

            ' The worked solutions are written before any comparison, so every path, timeout
            ' included, ends with them filled in.
            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m + " & Int(Lon2.Text).ToString & "m + " & Int(Lon3.Text).ToString & "m = " & longtot.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m x " & Int(Haut.Text).ToString & "m) / 2 = " & Perimetre.ToString & "m²"


            ' The four conditions below cover every combination of the two comparisons, so exactly
            ' one of them runs. Each stops Timer1 and disables both inputs, which freezes Chrono
            ' at the remaining count.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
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


                ' Hiding all three masks marks the end of the round. A new round shows masquer1
                ' and Masquer2 again.
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False

            End If

            ' Both answers are wrong. This is the only mismatch case that shows the general
            ' failure image and text.
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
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

            ' The perimeter is right but the area is wrong, so only RaterSurface is shown.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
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

            ' The area is right but the perimeter is wrong, so only RaterPerimetre is shown.
            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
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

        ' Isosceles check. It uses the same formulas, with Lon3 as the base and Haut as the height
        ' drawn by the generator.
        If TypeTriangle.SelectedIndex = 2 Then

            Dim CalculPerimetre, CalculSurface, Perimetre, Surface As Double

            Dim longtot As Integer

            longtot = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)

            ' Example: sides 40, 40, 34 and height 31 give "114m" and 34 × 31 / 2 = "527m²".
            Surface = Math.Round(((Int(Lon3.Text) * Int(Haut.Text)) / 2), 3)

            Tampon1Ok.Text = longtot.ToString + "m"
            Tampon2Ok.Text = Surface.ToString + "m²"

            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m + " & Int(Lon2.Text).ToString & "m + " & Int(Lon3.Text).ToString & "m = " & longtot.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m x " & Int(Haut.Text).ToString & "m) / 2 = " & Surface.ToString & "m²"

            ' The outcome blocks match the scalene ones, except that TriangleIsocele is the
            ' drawing kept visible.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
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

            If Reponse.Text <> Tampon1Ok.Text And Reponse2.Text <> Tampon2Ok.Text Then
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

                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = True
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = False
                Longueur2.Visible = True


                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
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

        ' Equilateral check. Haut holds cpl here, so the area is side × cpl / 2.
        If TypeTriangle.SelectedIndex = 3 Then

            Dim CalculPerimetre, CalculSurface, Perimetre, Surface As Double

            Dim longtot As Integer

            longtot = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)

            ' Example: side 30 and height 26 give "90m" and "390m²". Side 21 with height 21 gives
            ' 220.5, shown with the culture's decimal separator.
            Perimetre = Math.Round(((Int(Lon3.Text) * Int(Haut.Text)) / 2), 3)

            Tampon1Ok.Text = longtot.ToString + "m"
            Tampon2Ok.Text = Perimetre.ToString + "m²"

            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m + " & Int(Lon2.Text).ToString & "m + " & Int(Lon3.Text).ToString & "m = " & longtot.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m x " & Int(Haut.Text).ToString & "m) / 2 = " & Perimetre.ToString & "m²"


            ' The outcome blocks keep TriangleEquilateral visible and otherwise match the other
            ' types.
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
                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = True
                TriangleRectangle.Visible = False
                Longueur2.Visible = True

                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False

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

                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = True
                TriangleRectangle.Visible = False
                Longueur2.Visible = True


                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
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

        ' Right-triangle check. Lon2 holds the 5k side and Haut holds 3k, as set by the generator.
        If TypeTriangle.SelectedIndex = 4 Then

            Dim CalculPerimetre, CalculSurface, Perimetre, Surface As Double

            Dim longtot As Integer

            ' The sum is always 12k. Example: k = 3 gives 9 + 15 + 12 = 36, so "36m" is expected.
            longtot = Int(Lon1.Text) + Int(Lon2.Text) + Int(Lon3.Text)

            ' The area is always 6k². Example: k = 3 gives 12 × 9 / 2 = 54, so "54m²" is expected.
            Surface = Math.Round(((Int(Lon3.Text) * Int(Haut.Text)) / 2), 3)

            Tampon1Ok.Text = longtot.ToString + "m"
            Tampon2Ok.Text = Surface.ToString + "m²"

            ReponseOk.Text = "P = " & Int(Lon1.Text).ToString & "m + " & Int(Lon2.Text).ToString & "m + " & Int(Lon3.Text).ToString & "m = " & longtot.ToString & "m"
            Reponse2Ok.Text = "A = (" & Int(Lon3.Text).ToString & "m x " & Int(Haut.Text).ToString & "m) / 2 = " & Surface.ToString + "m²"


            ' In every outcome below, Longueur2 stays hidden because this type never fills it.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
                Timer1.Stop()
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
                Longueur2.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False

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

                TriangleQuelconque.Visible = False
                TriangleIsocele.Visible = False
                TriangleEquilateral.Visible = False
                TriangleRectangle.Visible = True
                Longueur2.Visible = False


                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False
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
            ' This check runs after the type blocks, so it overrides any success or partial-result
            ' display they just set. A round that timed out therefore always ends as a failure,
            ' even if the typed answers match.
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
    ''' Draws a new exercise for the type already selected, without changing the selection. Each
    ''' block repeats the matching block of TypeTriangle_SelectedIndexChanged, with the same ranges,
    ''' label mapping and reset steps. With index 0 selected, nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        ' Scalene case.
        If Me.TypeTriangle.SelectedIndex = 1 Then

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
            Me.Longueur2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False


            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False


            Timer1.Start()

            ' This branch resets the countdown to 120 seconds, like the other branches here and
            ' those in TypeTriangle_SelectedIndexChanged.
            Chrono.Text = "120"

            Dim longtot, cpl2, cpl3, Haut, Longueur1, Longueur2, Longueur3 As Integer
            Dim Decimal1, Decimal2, Decimal3 As Integer

            Randomize()
            ' The ranges are the same as in the selection handler: Decimal1 0–14, Decimal2 0–9,
            ' Decimal3 0–4 and Longueur1 20–69.
            Decimal1 = Int(15 * (Rnd() + 0))
            Decimal2 = Int(10 * (Rnd() + 0))
            Decimal3 = Int(5 * (Rnd() + 0))


            Longueur1 = Int(50 * (Rnd() + 0)) + 20
            Longueur2 = Longueur1 - 10 + Decimal1
            Longueur3 = Longueur1 - 5 + Decimal2
            Haut = Longueur1 - 15 + Decimal3

            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur2.Text = Longueur2.ToString & "m"
            Me.Longueur3.Text = Longueur3.ToString & "m"
            Me.Hauteur.Text = Haut.ToString & "m"

            ' BtnReponse_Click reads only these bare-number fields, so they must hold the same
            ' values as the display labels.
            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Longueur2
            Me.Lon3.Text = Longueur3
            Me.Haut.Text = Haut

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


        ' Isosceles case. The two equal sides are Longueur1, and the base is Longueur1 - cpl.
        If Me.TypeTriangle.SelectedIndex = 2 Then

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
            Me.Longueur2.Visible = True

            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False


            Timer1.Start()
            Chrono.Text = "120"

            Dim longtot, cpl, Haut, Longueur1, Longueur2, Longueur3 As Integer
            Dim cpl2, cpl3 As Integer
            Randomize()
            ' cpl and cpl2 are each 5–9, Longueur1 is 25–74 and Haut is between Longueur1-13 and
            ' Longueur1-5.
            cpl = Int(5 * (Rnd() + 0)) + 5
            cpl2 = Int(5 * (Rnd() + 0)) + 5
            Longueur1 = Int(50 * (Rnd() + 0)) + 25
            Longueur2 = Longueur1
            Longueur3 = Longueur1 - cpl
            Haut = Longueur1 - cpl2 - cpl + 5

            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur2.Text = Longueur2.ToString & "m"
            Me.Longueur3.Text = Longueur3.ToString & "m"
            Me.Hauteur.Text = Haut.ToString & "m"

            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Longueur2
            Me.Lon3.Text = Longueur3
            Me.Haut.Text = Haut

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

        ' Equilateral case. The height is Longueur1 minus 0 to 9.
        If Me.TypeTriangle.SelectedIndex = 3 Then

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
            Me.Longueur2.Visible = True

            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False


            Timer1.Start()
            Chrono.Text = "120"

            Dim longtot, Longueur1, Longueur2, Longueur3, cpl, Decimal1 As Integer
            Randomize()
            ' Example: Longueur1 = 50 and Decimal1 = 9 give sides of 50 and a height of 41, so the
            ' expected answers are "150m" and "1025m²".
            Decimal1 = Int(10 * (Rnd() + 0))
            Longueur1 = Int(50 * (Rnd() + 0)) + 20
            Longueur2 = Longueur1
            Longueur3 = Longueur1
            cpl = Longueur1 - Decimal1

            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur2.Text = Longueur2.ToString & "m"
            Me.Longueur3.Text = Longueur3.ToString & "m"
            Me.Hauteur.Text = cpl.ToString & "m"

            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Longueur2
            Me.Lon3.Text = Longueur3
            Me.Haut.Text = cpl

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

        ' Right-triangle case. The sides are multiples of 3-4-5, and the Longueur2 label is
        ' hidden.
        If Me.TypeTriangle.SelectedIndex = 4 Then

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
            Me.Longueur2.Visible = False

            masquer1.Visible = True
            Masquer2.Visible = True

            Masquer3.Visible = False


            Timer1.Start()
            Chrono.Text = "120"

            Dim Haut, Longueur1, Longueur2, Longueur3, cpl, Decimal1 As Integer
            Randomize()
            ' k is 1–20, so the sides run from 3, 4, 5 up to 60, 80, 100.
            Decimal1 = Int(20 * (Rnd() + 0)) + 1
            Longueur1 = 3 * Decimal1
            Longueur2 = 4 * Decimal1
            Haut = 5 * Decimal1

            Me.Longueur1.Text = Longueur1.ToString & "m"
            Me.Longueur3.Text = Longueur2.ToString & "m"
            Me.Hauteur.Text = Haut.ToString & "m"

            ' This mapping must match the selection handler's, because the check sums Lon1–Lon3
            ' and multiplies Lon3 by Haut.
            Me.Lon1.Text = Longueur1
            Me.Lon2.Text = Haut
            Me.Lon3.Text = Longueur2
            Me.Haut.Text = Longueur1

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
    ''' Counts Chrono down once per tick and ends the round at zero. It shows the failure image and
    ''' the timeout notice and disables both inputs, but leaves BtnReponse usable so the solution
    ''' can still be revealed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The label text is converted to a number, decremented and written back as text. This
        ' works only while Chrono holds a number, which the "120" reset in every round guarantees.
        Chrono.Text -= 1

        ' The text is compared numerically with 0. Timer1 stops here, so Chrono stays at "0" and
        ' never goes negative.
        If Chrono.Text = 0 Then

            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            ' The inputs stay disabled until a new round. BtnReponse_Click detects this state
            ' through Chrono.Text = "0" and forces the failure display.
            Reponse.Enabled = False
            Reponse2.Enabled = False

        End If

    End Sub


End Class
