' Runs one triangle exercise each time a level is picked in NiveauFait: index 0 asks for the
' perimeter, index 1 for the area and index 2 for the missing third side. Each branch starts
' Timer1, draws three side lengths and a height at random, keeps them in the form's fields and
' puts the expected answer, with its unit, in Tampon1Ok. The question sentence joins the first
' column of a random ListView15 row with fixed wording taken from a random ListView10 row, with
' the numbers placed between them. Each branch then clears the answer boxes, hides the result
' images and texts, and leaves NiveauFait and both buttons disabled.
Partial Public Class C1DevoirTriangle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Random row indexes, one per ListView5 to ListView16. Each is redrawn on every level change,
    ''' but this handler reads only p and r.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim u As Integer
    ''' <summary>
    ''' The current triangle, kept in fields rather than locals so that it outlives the handler. The
    ''' sides and height are whole metres; surface is a Double because halving an odd product leaves
    ''' .5.
    ''' </summary>
    Dim peri, cote1, cote2, cote3, hauteur As Integer, surface As Double

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The three If blocks test separate index values, so exactly one runs for indexes 0 to 2 and
    ''' none runs otherwise, including -1 when the selection is cleared.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then                 ''vue1 périmètre
            Timer1.Start()                                   '''lancement du chrono
            ' The starting value shown in Chrono is read from the third column of ListView4's
            ' first row, so that list must hold at least one row with three columns.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim base, cote, longeur, extra As Integer
            ' Randomize reseeds from the system timer, so each new round gets a new sequence of
            ' numbers.
            Randomize()
            ' Int(n * Rnd()) gives 0 to n-1, so base is 0 to 14, cote is 0 to 9, longeur is 0 to 4
            ' and extra is 20 to 69.
            base = Int(15 * (Rnd() + 0))
            cote = Int(10 * (Rnd() + 0))
            longeur = Int(5 * (Rnd() + 0))
            extra = Int(50 * (Rnd() + 0)) + 20
            ' The three sides share extra, so they stay close in size. cote1 runs 10 to 73, cote2
            ' 15 to 73 and cote3 5 to 58. For example, extra 40 with base 5, cote 3 and longeur 2
            ' gives 35, 38 and 27.
            cote1 = extra - 10 + base
            cote2 = extra - 5 + cote
            cote3 = extra - 15 + longeur
            ' The height runs 5 to 504 and is used only for the area, never for the perimeter.
            hauteur = Int(500 * (Rnd() + 0)) + 5
            ' With the example sides, peri is 35 + 38 + 27 = 100.
            peri = cote1 + cote2 + cote3
            ' The division gives a Double, kept as is, so 13 * 5 / 2 = 32.5. The area question and
            ' its expected answer both take cote1 as the base.
            surface = (Math.Round(((cote1 * hauteur) / 2), 2))
            ' peri was just built as the sum of the three sides, so this gives back the same
            ' cote3: 100 - (35 + 38) = 27.
            cote3 = peri - (cote1 + cote2)
            ' This branch expects the perimeter, and the unit is part of the text, so "100m" in
            ' the example.
            Tampon1Ok.Text = CStr(peri) + "m"

            ' Int(n * Rnd()) gives 0 to n-1, so p and r, the indexes read below, run 0 to Count-1,
            ' and a list with one item always yields 0. If ListView10 or ListView15 is empty, the
            ' item read below throws.
            i = ListView5.Items.Count - 1   ''''variables pour prendre des questions et réponses au hasard !
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            ' Unlike the other counts, p and r are not reduced by one, so the draw below can reach
            ' the last row of ListView10 and ListView15.
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            ' Only p and r index anything in this method. The other draws use Count - 1, so they
            ' reach at most Count - 2, and 0 when a list has one or two rows.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' The ListView10 row must have enough columns for every branch, since the branches
            ' read columns 0, 1, 2, 3, 6, 9, 10 and 13.
            QuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)   ''''''déclaration de l'emplacement des questions et réponses

            ' The perimeter question shows all three sides, each with "m" appended, between
            ' columns 0 and 3 of the question row.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionTriangle.SubItems(0).Text + CStr(cote1) + "m; " + CStr(cote2) + "m; " + CStr(cote3) + "m" + QuestionTriangle.SubItems(3).Text
            ' The previous round's result images, texts and the time-up notice are hidden, so each
            ' round starts from a neutral screen.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            Reponse.Enabled = True
            ' Both buttons start disabled, and NiveauFait is disabled too, so the level cannot be
            ' changed while this round is open.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' The area round draws the sides and peri in the same way, but the question uses only
        ' cote1 and hauteur.
        If NiveauFait.SelectedIndex = 1 Then                                'vue 2 surface
            Timer1.Start()                                   '''lancement du chrono
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim base, cote, longeur, extra As Integer
            Randomize()
            base = Int(15 * (Rnd() + 0))
            cote = Int(10 * (Rnd() + 0))
            longeur = Int(5 * (Rnd() + 0))
            extra = Int(50 * (Rnd() + 0)) + 20
            cote1 = extra - 10 + base
            cote2 = extra - 5 + cote
            cote3 = extra - 15 + longeur
            hauteur = Int(500 * (Rnd() + 0)) + 5
            peri = cote1 + cote2 + cote3
            surface = (Math.Round(((cote1 * hauteur) / 2), 2))
            cote3 = peri - (cote1 + cote2)
            ' With cote1 35 and hauteur 123, the expected text is 35 * 123 / 2 = 2152.5 followed
            ' by "m²".
            Tampon1Ok.Text = CStr(surface) + "m²"

            i = ListView5.Items.Count - 1   ''''variables pour prendre des questions et réponses au hasard !
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)   ''''''déclaration de l'emplacement des questions et réponses

            ' The question gives hauteur, then cote1 as the base, set between columns 1, 2 and 6
            ' of the question row.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionTriangle.SubItems(1).Text + CStr(hauteur) + "m" + QuestionTriangle.SubItems(2).Text + CStr(cote1) + "m" + QuestionTriangle.SubItems(6).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            ' Unlike the perimeter branch, this branch makes both buttons visible and also clears
            ' Reponse2 and Reponse2Ok. It leaves Nombre2 and the Tampon boxes as they were.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' This branch asks for the side that is not given: the question shows cote1, cote2 and
        ' peri, and the answer is cote3.
        If NiveauFait.SelectedIndex = 2 Then                                    'vue 3

            Timer1.Start()                                   '''lancement du chrono
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim base, cote, longeur, extra As Integer
            Randomize()
            base = Int(15 * (Rnd() + 0))
            cote = Int(10 * (Rnd() + 0))
            longeur = Int(5 * (Rnd() + 0))
            extra = Int(50 * (Rnd() + 0)) + 20
            cote1 = extra - 10 + base
            cote2 = extra - 5 + cote
            cote3 = extra - 15 + longeur
            hauteur = Int(500 * (Rnd() + 0)) + 5
            peri = cote1 + cote2 + cote3
            surface = (Math.Round(((cote1 * hauteur) / 2), 2))
            cote3 = peri - (cote1 + cote2)
            ' In the example, 100 - (35 + 38) gives "27m". Because cote3 is at least 5, this
            ' answer is never zero or negative.
            Tampon1Ok.Text = CStr(cote3) + "m"

            i = ListView5.Items.Count - 1   ''''variables pour prendre des questions et réponses au hasard !
            y = ListView6.Items.Count - 1
            z = ListView7.Items.Count - 1
            k = ListView8.Items.Count - 1
            x = ListView9.Items.Count - 1
            p = ListView10.Items.Count
            m = ListView11.Items.Count - 1
            n = ListView12.Items.Count - 1
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count
            u = ListView16.Items.Count - 1

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionTriangle = ListView10.Items(p)
            Nom = ListView15.Items(r)   ''''''déclaration de l'emplacement des questions et réponses

            ' Columns 9, 13 and 10 of the question row surround the two known sides and the
            ' perimeter, in that order.
            OperationFait.Text = Nom.SubItems(0).Text + QuestionTriangle.SubItems(9).Text + CStr(cote1) + "m; " + CStr(cote2) + "m" + QuestionTriangle.SubItems(13).Text + CStr(peri) + "m" + QuestionTriangle.SubItems(10).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' This branch hides Reponse2 but does not set its Enabled state, so that state is
            ' whatever it was before this round.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class
