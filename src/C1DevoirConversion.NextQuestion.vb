Partial Public Class C1DevoirConversion
    Inherits System.Windows.Forms.Form

''' <summary>
''' Builds one conversion question for the level chosen in NiveauFait: 0 is lengths, 1 is masses and
''' 2 is volumes. Any other SelectedIndex, including -1 when nothing is selected, leaves the form
''' unchanged.
''' </summary>
Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
       'niveau facile'
        If NiveauFait.SelectedIndex = 0 Then
            ' Every new question restarts Timer1. Its Tick handler lowers Chrono by one on each
            ' interval and records a timeout when Chrono reaches zero.
            Timer1.Start()
            ' The countdown starts from the third column of the first row of ListView4, so that
            ' row needs at least three subitems or this line throws.
            Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text

            'Creation de l'operation
            Dim nbr1 As Integer
            Dim nbr2 As Integer
            Dim nbr3 As Integer
            Dim mm As String
            Dim cm As String
            Dim dm As String
            Dim m As String
            Dim dam As String
            Dim hm As String
            Dim km As String
            ' The unit labels run in scale order from mm to km. One is shown alone in Nombre2 as
            ' the target, and one is appended to the quantity in Nombre1 as the source.
            mm = "mm"
            cm = "cm"
            dm = "dm"
            m = "m"
            dam = "dam"
            hm = "hm"
            km = "km"
            ' Randomize reseeds Rnd from the system timer before each draw.
            Randomize()
            ' nbr1 picks the target unit from 1 to 7, since Rnd() is below 1. The unit order mm to
            ' km must stay in steps of ten, because the conversion below relies on position.
            nbr1 = (Int((7 * Rnd()) + 1))
            ' Only one of these seven tests can match, so Nombre2 ends up holding exactly the
            ' target unit. For example, Rnd() = 0.5 gives Int(3.5 + 1) = 4, which is m.
            If nbr1 = 1 Then Nombre2.Text = mm
            If nbr1 = 2 Then Nombre2.Text = cm
            If nbr1 = 3 Then Nombre2.Text = dm
            If nbr1 = 4 Then Nombre2.Text = m
            If nbr1 = 5 Then Nombre2.Text = dam
            If nbr1 = 6 Then Nombre2.Text = hm
            If nbr1 = 7 Then Nombre2.Text = km
            Randomize()
            ' nbr2 picks the source unit on the same 1 to 7 scale, and nbr3 is the quantity from 0
            ' to 49.
            nbr2 = (Int((7 * Rnd()) + 1))
            ' Int(50 * Rnd()) truncates, so the quantity never reaches 50. Rnd() = 0.99 gives
            ' Int(49.5) = 49.
            nbr3 = (Int((50 * Rnd())))
            ' Nombre1 holds the quantity joined to its source unit with no space, such as 7dam.
            ' The same text goes into the question sentence and into the statement lines that
            ' Timer1_Tick builds.
            If nbr2 = 1 Then Nombre1.Text = nbr3.ToString + mm.ToString
            If nbr2 = 2 Then Nombre1.Text = nbr3.ToString + cm.ToString
            If nbr2 = 3 Then Nombre1.Text = nbr3.ToString + dm.ToString
            If nbr2 = 4 Then Nombre1.Text = nbr3.ToString + m.ToString
            If nbr2 = 5 Then Nombre1.Text = nbr3.ToString + dam.ToString
            If nbr2 = 6 Then Nombre1.Text = nbr3.ToString + hm.ToString
            If nbr2 = 7 Then Nombre1.Text = nbr3.ToString + km.ToString
            'CONVERSION'
            'GRANDEUR'
            If nbr2 - nbr1 = 1 Then Tampon1Ok.Text = (nbr3 * 10)
            ' Differences can only run from -6 to 6, so one of these lines always sets Tampon1Ok.
            If nbr2 - nbr1 = 2 Then Tampon1Ok.Text = (nbr3 * 100)
            ' Positive differences go from a larger source unit to a smaller target unit, so they
            ' multiply. For example, 7dam to cm is 5 - 2 = 3, so Tampon1Ok gets 7 * 1000 = 7000.
            If nbr2 - nbr1 = 3 Then Tampon1Ok.Text = (nbr3 * 1000)
            If nbr2 - nbr1 = 4 Then Tampon1Ok.Text = (nbr3 * 10000)
            If nbr2 - nbr1 = 5 Then Tampon1Ok.Text = (nbr3 * 100000)
            ' The largest product, 49 * 1000000 = 49000000, still fits in an Integer before it is
            ' turned into text.
            If nbr2 - nbr1 = 6 Then Tampon1Ok.Text = (nbr3 * 1000000)
            If nbr2 - nbr1 = 0 Then Tampon1Ok.Text = (nbr3 * 1)
            'SOUS GRANDEUR'
            If nbr2 - nbr1 = -1 Then Tampon1Ok.Text = (nbr3 / 10)
            If nbr2 - nbr1 = -2 Then Tampon1Ok.Text = (nbr3 / 100)
            ' Negative differences divide, and / always gives a Double. For example, 7cm to dam is
            ' 2 - 5 = -3, so Tampon1Ok gets 7 / 1000 = 0.007, written with the current culture's
            ' decimal separator.
            If nbr2 - nbr1 = -3 Then Tampon1Ok.Text = (nbr3 / 1000)
            If nbr2 - nbr1 = -4 Then Tampon1Ok.Text = (nbr3 / 10000)
            ' From five steps down, the default Double text would switch to exponent form, for
            ' example 7 / 100000 printing as 7E-05. The format keeps a plain decimal with up to
            ' six places, which is enough for 49 / 1000000 = 0.000049.
            If nbr2 - nbr1 = -5 Then Tampon1Ok.Text = (nbr3 / 100000).ToString("0.######")
            If nbr2 - nbr1 = -6 Then Tampon1Ok.Text = (nbr3 / 1000000).ToString("0.######")
            ' A difference of 0 was already handled above and gives the same value here.
            If nbr2 - nbr1 = 0 Then Tampon1Ok.Text = (nbr3 / 1)

            'CHOIX ALEATOIRE DE L'INTITULER'
            '------------------------------------------------------------------'
            i = Me.ListView5.Items.Count
            y = Me.ListView6.Items.Count
            z = Me.ListView7.Items.Count
            nbr1 = Me.ListView8.Items.Count
            x = Me.ListView9.Items.Count
            p = Me.ListView10.Items.Count
            nbr3 = Me.ListView11.Items.Count
            n = Me.ListView12.Items.Count
            o = Me.ListView13.Items.Count
            q = Me.ListView14.Items.Count
            r = Me.ListView15.Items.Count
            u = Me.ListView16.Items.Count
            ' Int(count * Rnd()) yields 0 to count - 1. With four rows and Rnd() = 0.9 it gives
            ' Int(3.6) = 3, the last row.
            i = (Int(i * Rnd()))
            y = (Int(y * Rnd()))
            z = (Int(z * Rnd()))
            ' nbr1 and nbr3 are reused as row indices here. Their unit and quantity values are no
            ' longer needed, because Nombre1, Nombre2 and Tampon1Ok already hold the question and
            ' its answer.
            nbr1 = (Int(nbr1 * Rnd()))
            x = (Int(x * Rnd()))
            p = (Int(p * Rnd()))
            nbr3 = (Int(nbr3 * Rnd()))
            n = (Int(n * Rnd()))
            o = (Int(o * Rnd()))
            q = (Int(q * Rnd()))
            r = (Int(r * Rnd()))
            u = (Int(u * Rnd()))

            ' Each of ListView5 to ListView16 used here needs at least one item, or Items()
            ' throws.
            QuestionAddition = Me.ListView5.Items(i)
            QuestionAdditionN3 = Me.ListView6.Items(y)
            QuestionMultiplication = Me.ListView7.Items(z)
            QuestionMultiplicationN3 = Me.ListView8.Items(nbr1)
            QuestionSoustraction = Me.ListView9.Items(x)
            QuestionSoustractionN3 = Me.ListView10.Items(p)
            QuestionDivision = Me.ListView11.Items(nbr3)
            QuestionDivisionN3 = Me.ListView12.Items(n)
            QuestionChamp = Me.ListView13.Items(o)
            ' Nom takes a random row of ListView16, drawn the same way as the question rows.
            Nom = Me.ListView16.Items(u)

            ' The chosen wording row needs two subitems, which are placed around the quantity and
            ' the target unit. For example: text, then 7dam, then text, then cm.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + (Nombre1.Text) + QuestionChamp.SubItems(1).Text + (Nombre2.Text)

            'MASQUE'
            ImageRater.Visible = False
            ' The verdict marks and the timeout label from the previous question are hidden, so
            ' the new question starts with no result on screen.
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            'BOUTON'
            BtnOperation.Enabled = False
            ' BtnReponse stays disabled until the pupil types, because Reponse_TextChanged enables
            ' it on the first change to Reponse.
            BtnReponse.Enabled = False
            ' The answer boxes are enabled again in case an earlier step had disabled them.
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' The level list is locked while the question runs, so Timer1_Tick reads the same
            ' SelectedIndex that built the question. The timeout path enables the list again.
            NiveauFait.Enabled = False
            'VISIBLE'
            Reponse2.Visible = True
            ' Chrono becomes visible so the pupil sees the countdown value set at the top of this
            ' block.
            Chrono.Visible = True
            ' The expected answer is kept in Tampon1Ok but hidden so the pupil cannot see it.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            'Effacement des réponses précédentes'
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If

        'Niveau normal'
        If NiveauFait.SelectedIndex = 1 Then
            ' Masses follow the same steps as lengths. The block restarts the countdown, picks two
            ' units on a 1 to 7 scale, computes the answer, picks the wordings and then resets the
            ' screen.
            Timer1.Start()
            Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            'Creation de l'operation
            Dim nbr1 As Integer
            Dim nbr2 As Integer
            Dim nbr3 As Integer
            Dim mg As String
            Dim cg As String
            Dim dg As String
            Dim g As String
            Dim dag As String
            Dim hg As String
            Dim kg As String
            Randomize()
            mg = "mg"
            cg = "cg"
            dg = "dg"
            g = "g"
            dag = "dag"
            hg = "hg"
            ' The units mg to kg keep the same powers-of-ten order as the length units, and the
            ' step-difference table below relies on that order.
            kg = "kg"
            Randomize()
            ' Same 1 to 7 target-unit scale as the length level.
            nbr1 = (Int((7 * Rnd()) + 1))
            If nbr1 = 1 Then Nombre2.Text = mg
            If nbr1 = 2 Then Nombre2.Text = cg
            If nbr1 = 3 Then Nombre2.Text = dg
            If nbr1 = 4 Then Nombre2.Text = g
            If nbr1 = 5 Then Nombre2.Text = dag
            If nbr1 = 6 Then Nombre2.Text = hg
            If nbr1 = 7 Then Nombre2.Text = kg
            Randomize()
            ' The source unit and the quantity are drawn the same way as for lengths: 1 to 7 and 0
            ' to 49.
            nbr2 = (Int((7 * Rnd()) + 1))
            nbr3 = (Int((50 * Rnd())))
            If nbr2 = 1 Then Nombre1.Text = nbr3.ToString + mg.ToString
            If nbr2 = 2 Then Nombre1.Text = nbr3.ToString + cg.ToString
            If nbr2 = 3 Then Nombre1.Text = nbr3.ToString + dg.ToString
            If nbr2 = 4 Then Nombre1.Text = nbr3.ToString + g.ToString
            If nbr2 = 5 Then Nombre1.Text = nbr3.ToString + dag.ToString
            If nbr2 = 6 Then Nombre1.Text = nbr3.ToString + hg.ToString
            If nbr2 = 7 Then Nombre1.Text = nbr3.ToString + kg.ToString
            'CONVERSION'
            'GRANDEUR'
            If nbr2 - nbr1 = 1 Then Tampon1Ok.Text = (nbr3 * 10)
            If nbr2 - nbr1 = 2 Then Tampon1Ok.Text = (nbr3 * 100)
            ' For example, 3g to mg is 4 - 1 = 3, so Tampon1Ok gets 3 * 1000 = 3000.
            If nbr2 - nbr1 = 3 Then Tampon1Ok.Text = (nbr3 * 1000)
            If nbr2 - nbr1 = 4 Then Tampon1Ok.Text = (nbr3 * 10000)
            If nbr2 - nbr1 = 5 Then Tampon1Ok.Text = (nbr3 * 100000)
            If nbr2 - nbr1 = 6 Then Tampon1Ok.Text = (nbr3 * 1000000)
            If nbr2 - nbr1 = 0 Then Tampon1Ok.Text = (nbr3 * 1)
            'SOUS GRANDEUR'
            If nbr2 - nbr1 = -1 Then Tampon1Ok.Text = (nbr3 / 10)
            If nbr2 - nbr1 = -2 Then Tampon1Ok.Text = (nbr3 / 100)
            If nbr2 - nbr1 = -3 Then Tampon1Ok.Text = (nbr3 / 1000)
            If nbr2 - nbr1 = -4 Then Tampon1Ok.Text = (nbr3 / 10000)
            ' Five and six steps down use the same exponent-free formatting as the length level.
            If nbr2 - nbr1 = -5 Then Tampon1Ok.Text = (nbr3 / 100000).ToString("0.######")
            If nbr2 - nbr1 = -6 Then Tampon1Ok.Text = (nbr3 / 1000000).ToString("0.######")
            If nbr2 - nbr1 = 0 Then Tampon1Ok.Text = (nbr3 / 1)


            'CHOIX ALEATOIRE DE L'INTITULER'
            '------------------------------------------------------------------'
            i = Me.ListView5.Items.Count
            y = Me.ListView6.Items.Count
            z = Me.ListView7.Items.Count
            nbr1 = Me.ListView8.Items.Count
            x = Me.ListView9.Items.Count
            p = Me.ListView10.Items.Count
            nbr3 = Me.ListView11.Items.Count
            n = Me.ListView12.Items.Count
            o = Me.ListView13.Items.Count
            q = Me.ListView14.Items.Count
            r = Me.ListView15.Items.Count
            u = Me.ListView16.Items.Count
            i = (Int(i * Rnd()))
            y = (Int(y * Rnd()))
            z = (Int(z * Rnd()))
            nbr1 = (Int(nbr1 * Rnd()))
            x = (Int(x * Rnd()))
            p = (Int(p * Rnd()))
            nbr3 = (Int(nbr3 * Rnd()))
            n = (Int(n * Rnd()))
            o = (Int(o * Rnd()))
            q = (Int(q * Rnd()))
            r = (Int(r * Rnd()))
            u = (Int(u * Rnd()))

            QuestionAddition = Me.ListView5.Items(i)
            QuestionAdditionN3 = Me.ListView6.Items(y)
            QuestionMultiplication = Me.ListView7.Items(z)
            QuestionMultiplicationN3 = Me.ListView8.Items(nbr1)
            QuestionSoustraction = Me.ListView9.Items(x)
            QuestionSoustractionN3 = Me.ListView10.Items(p)
            QuestionDivision = Me.ListView11.Items(nbr3)
            QuestionDivisionN3 = Me.ListView12.Items(n)
            QuestionChamp = Me.ListView13.Items(o)
            Nom = Me.ListView16.Items(u)

            ' The sentence has the same layout as the length level: wording, quantity with source
            ' unit, wording, then target unit.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + (Nombre1.Text) + QuestionChamp.SubItems(1).Text + (Nombre2.Text)

            'MASQUE'
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            'BOUTON'
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            'VISIBLE'
            Chrono.Visible = True
            Reponse2.Visible = True
            'Effacement des réponses précédentes'
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' This level also clears Reponse2Ok along with the other answer fields.
            Reponse2Ok.Text = ""
        End If
        'Niveau difficile'
        If NiveauFait.SelectedIndex = 2 Then
            ' Volumes follow the same sequence, with six units running from ml to hl.
            Timer1.Start()
            Chrono.Text = Me.ListView4.Items(0).SubItems(2).Text
            'Creation de l'operation
            Dim nbr1 As Integer
            Dim nbr2 As Integer
            Dim nbr3 As Integer
            Dim ml As String
            Dim cl As String
            Dim dl As String
            Dim l As String
            Dim dal As String
            Dim hl As String
            Dim kl As String
            Randomize()
            ml = "ml"
            cl = "cl"
            dl = "dl"
            l = "l"
            dal = "dal"
            hl = "hl"
            kl = ""
            Randomize()
            ' Both unit picks run from 1 to 6 here, so the step difference stays within -5 to 5.
            nbr1 = (Int((6 * Rnd()) + 1))
            If nbr1 = 1 Then Nombre2.Text = ml
            If nbr1 = 2 Then Nombre2.Text = cl
            If nbr1 = 3 Then Nombre2.Text = dl
            If nbr1 = 4 Then Nombre2.Text = l
            If nbr1 = 5 Then Nombre2.Text = dal
            If nbr1 = 6 Then Nombre2.Text = hl
            Randomize()
            ' The quantity still runs from 0 to 49.
            nbr2 = (Int((6 * Rnd()) + 1))
            nbr3 = (Int((50 * Rnd())))
            If nbr2 = 1 Then Nombre1.Text = nbr3.ToString + ml.ToString
            If nbr2 = 2 Then Nombre1.Text = nbr3.ToString + cl.ToString
            If nbr2 = 3 Then Nombre1.Text = nbr3.ToString + dl.ToString
            If nbr2 = 4 Then Nombre1.Text = nbr3.ToString + l.ToString
            If nbr2 = 5 Then Nombre1.Text = nbr3.ToString + dal.ToString
            If nbr2 = 6 Then Nombre1.Text = nbr3.ToString + hl.ToString
            'CONVERSION'
            'GRANDEUR'
            If nbr2 - nbr1 = 1 Then Tampon1Ok.Text = (nbr3 * 10)
            If nbr2 - nbr1 = 2 Then Tampon1Ok.Text = (nbr3 * 100)
            ' For example, 4l to ml is 4 - 1 = 3, so Tampon1Ok gets 4 * 1000 = 4000. The largest
            ' product at this level is 49 * 100000 = 4900000.
            If nbr2 - nbr1 = 3 Then Tampon1Ok.Text = (nbr3 * 1000)
            If nbr2 - nbr1 = 4 Then Tampon1Ok.Text = (nbr3 * 10000)
            If nbr2 - nbr1 = 5 Then Tampon1Ok.Text = (nbr3 * 100000)
            If nbr2 - nbr1 = 0 Then Tampon1Ok.Text = (nbr3 * 1)
            'SOUS GRANDEUR'
            If nbr2 - nbr1 = -1 Then Tampon1Ok.Text = (nbr3 / 10)
            If nbr2 - nbr1 = -2 Then Tampon1Ok.Text = (nbr3 / 100)
            If nbr2 - nbr1 = -3 Then Tampon1Ok.Text = (nbr3 / 1000)
            If nbr2 - nbr1 = -4 Then Tampon1Ok.Text = (nbr3 / 10000)
            ' Five steps down is the deepest case at this level, and it is the only one that needs
            ' the exponent-free format.
            If nbr2 - nbr1 = -5 Then Tampon1Ok.Text = (nbr3 / 100000).ToString("0.######")
            If nbr2 - nbr1 = 0 Then Tampon1Ok.Text = (nbr3 / 1)


            'CHOIX ALEATOIRE DE L'INTITULER'
            '------------------------------------------------------------------'
            i = Me.ListView5.Items.Count
            y = Me.ListView6.Items.Count
            z = Me.ListView7.Items.Count
            nbr1 = Me.ListView8.Items.Count
            x = Me.ListView9.Items.Count
            p = Me.ListView10.Items.Count
            nbr3 = Me.ListView11.Items.Count
            n = Me.ListView12.Items.Count
            o = Me.ListView13.Items.Count
            q = Me.ListView14.Items.Count
            r = Me.ListView15.Items.Count
            u = Me.ListView16.Items.Count
            i = (Int(i * Rnd()))
            y = (Int(y * Rnd()))
            z = (Int(z * Rnd()))
            nbr1 = (Int(nbr1 * Rnd()))
            x = (Int(x * Rnd()))
            p = (Int(p * Rnd()))
            nbr3 = (Int(nbr3 * Rnd()))
            n = (Int(n * Rnd()))
            o = (Int(o * Rnd()))
            q = (Int(q * Rnd()))
            r = (Int(r * Rnd()))
            u = (Int(u * Rnd()))

            ' The wording rows are picked exactly as in the other two levels.
            QuestionAddition = Me.ListView5.Items(i)
            QuestionAdditionN3 = Me.ListView6.Items(y)
            QuestionMultiplication = Me.ListView7.Items(z)
            QuestionMultiplicationN3 = Me.ListView8.Items(nbr1)
            QuestionSoustraction = Me.ListView9.Items(x)
            QuestionSoustractionN3 = Me.ListView10.Items(p)
            QuestionDivision = Me.ListView11.Items(nbr3)
            QuestionDivisionN3 = Me.ListView12.Items(n)
            QuestionChamp = Me.ListView13.Items(o)
            Nom = Me.ListView16.Items(u)

            ' The question text uses the same two-part wording row as the other levels.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + (Nombre1.Text) + QuestionChamp.SubItems(1).Text + (Nombre2.Text)

            'MASQUE'
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Both answer boxes are enabled, even though Reponse2 is hidden just below.
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' At this level only the first answer box is shown. The other two levels show Reponse2
            ' as well.
            Reponse2.Visible = False
            masquer.Visible = False
            'BOUTON'
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            ' The level list is locked as in the other levels, until Timer1_Tick reopens it on
            ' timeout.
            NiveauFait.Enabled = False
            'VISIBLE'
            Chrono.Visible = True
            'Effacement des réponses précédentes'
            ReponseOk.Text = ""
            ' Reponse2 is cleared even though it is hidden, so the result record that Timer1_Tick
            ' builds stores an empty cell for it.
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class
