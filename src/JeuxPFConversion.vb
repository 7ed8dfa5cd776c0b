''' <summary>
''' Runs a timed metric-conversion drill on one form. The learner picks a family (length, mass or
''' capacity) in the Conversion list and gets a random quantity with a source unit in Conver1 and a
''' target unit in VConver1, then types the converted value with its unit in Reponse and asks for
''' grading with BtnReponse. Changing the selection and clicking BtnOperation run the same
''' generator, which stores the expected number in the hidden TamponOk control and restarts the
''' countdown kept as text in Chrono. BtnReponse_Click compares the typed text with TamponOk plus
''' the target unit, and Timer1_Tick counts Chrono down to 0 and ends the round as failed. Chrono,
''' TamponOk and VConver1 are the state these handlers share, so grading gives a meaningful result
''' only after a round has been generated.
''' </summary>
Public Class JeuxPFConversion

    ''' <summary>
    ''' Puts the form in its idle state: the result pictures, texts and unit panels are hidden, and
    ''' Masquer1 is shown until a round is generated. Setting SelectedIndex to 0 at the end raises
    ''' SelectedIndexChanged, but that handler acts only on indexes 1 to 3, so no round is generated
    ''' and the timer is not started here.
    ''' </summary>
    Private Sub JeuxPFConversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Distance.Visible = False
        Poids.Visible = False
        Capacite.Visible = False
        ' TamponOk carries the expected answer between the generator and the grader, and no
        ' handler in this class ever makes it visible.
        TamponOk.Visible = False
        Masquer1.Visible = True
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Reponse.Text = ""
        Dim texteChoix As String = "Choix"
        Dim texteDistance As String = "Distance"
        Dim textePoids As String = "Poids"
        Dim texteCapacite As String = "Capacité"
        ' The order of these items is part of the logic: the handlers test SelectedIndex 1 for
        ' length, 2 for mass and 3 for capacity. Index 0 is a placeholder for which the list and
        ' button handlers do nothing.
        Conversion.Items.AddRange(New Object() {texteChoix, texteDistance, textePoids, texteCapacite})
        Conversion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Starts a fresh round as soon as a family is chosen. Each branch matches the corresponding
    ''' branch of BtnOperation_Click line for line, so any change to how rounds are generated must
    ''' be made in both handlers.
    ''' </summary>
    Private Sub Conversion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Conversion.SelectedIndexChanged
        ' Length round: the units run from mm to km, and every outcome of the previous round
        ' (pictures, texts, locked answer box, shown solution) is reset before the new numbers are
        ' drawn.
        If Conversion.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Distance.Visible = True
            Poids.Visible = False
            Capacite.Visible = False
            TamponOk.Visible = False
            Masquer1.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""

            ' Chrono holds the remaining ticks as text. Timer1_Tick converts it implicitly to a
            ' number, subtracts one and writes it back, so it must always be reset to a plain
            ' integer string such as 120.
            Timer1.Start()
            Chrono.Text = "120"
            ' The seven units are ordered from smallest to largest, each ten times the previous
            ' one. The gap between two unit indexes is therefore the power of ten between them,
            ' which is what the step tables below rely on.
            Dim unite1 As String = "mm"
            Dim unite2 As String = "cm"
            Dim unite3 As String = "dm"
            Dim unite4 As String = "m"
            Dim unite5 As String = "dam"
            Dim unite6 As String = "hm"
            Dim unite7 As String = "km"

            Dim cible As Integer
            Dim V1A As Integer
            Dim W1A As Integer

            Randomize()
            ' Rnd returns a value in [0, 1), so Int(7 * Rnd) lies in 0..6, and adding 1 gives a
            ' target unit index from 1 to 7. The If chain then copies the matching unit into
            ' VConver1.
            cible = CInt(Int(7 * (Rnd() + 0)) + 1)
            If cible = 1 Then
                VConver1.Text = unite1
            ElseIf cible = 2 Then
                VConver1.Text = unite2
            ElseIf cible = 3 Then
                VConver1.Text = unite3
            ElseIf cible = 4 Then
                VConver1.Text = unite4
            ElseIf cible = 5 Then
                VConver1.Text = unite5
            ElseIf cible = 6 Then
                VConver1.Text = unite6
            ElseIf cible = 7 Then
                VConver1.Text = unite7
            End If

            Randomize()
            V1A = CInt(Int(7 * (Rnd() + 0)) + 1)
            ' The quantity is a whole number from 0 to 49. When it is 0, every conversion has the
            ' answer 0 whatever the units are.
            W1A = CInt(Int(50 * (Rnd() + 0)))
            If V1A = 1 Then
                ' Conver1 shows the quantity and the unit with no space between them. For example,
                ' W1A = 3 and V1A = 7 display 3km.
                Conver1.Text = W1A.ToString & unite1.ToString
            ElseIf V1A = 2 Then
                Conver1.Text = W1A.ToString & unite2.ToString
            ElseIf V1A = 3 Then
                Conver1.Text = W1A.ToString & unite3.ToString
            ElseIf V1A = 4 Then
                Conver1.Text = W1A.ToString & unite4.ToString
            ElseIf V1A = 5 Then
                Conver1.Text = W1A.ToString & unite5.ToString
            ElseIf V1A = 6 Then
                Conver1.Text = W1A.ToString & unite6.ToString
            ElseIf V1A = 7 Then
                Conver1.Text = W1A.ToString & unite7.ToString
            End If

            ' A positive step V1A - cible means converting into a smaller unit, so the quantity is
            ' multiplied by ten per step. For 3km to m, V1A = 7 and cible = 4, the step is 3, and
            ' TamponOk gets 3 * 1000 = 3000. The largest product, 49 * 1000000, still fits in an
            ' Integer.
            If V1A - cible = 1 Then
                TamponOk.Text = W1A * 10
            ElseIf V1A - cible = 2 Then
                TamponOk.Text = W1A * 100
            ElseIf V1A - cible = 3 Then
                TamponOk.Text = W1A * 1000
            ElseIf V1A - cible = 4 Then
                TamponOk.Text = W1A * 10000
            ElseIf V1A - cible = 5 Then
                TamponOk.Text = W1A * 100000
            ElseIf V1A - cible = 6 Then
                TamponOk.Text = W1A * 1000000
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A * 1
            End If

            ' A negative step divides instead. The / operator yields a Double whose text follows
            ' the current culture, so 5dm to m (step -1) stores 0.5 or 0,5, and the learner must
            ' type that same separator. A step of 0 is handled by both blocks and gives the same
            ' value each time.
            If V1A - cible = -1 Then
                TamponOk.Text = W1A / 10
            ElseIf V1A - cible = -2 Then
                TamponOk.Text = W1A / 100
            ElseIf V1A - cible = -3 Then
                TamponOk.Text = W1A / 1000
            ElseIf V1A - cible = -4 Then
                TamponOk.Text = W1A / 10000
            ElseIf V1A - cible = -5 Then
                ' For five and six steps down, the value goes through Format with 0.#######, which
                ' writes plain digits with at least one integer digit and up to seven decimals.
                ' For example, 7mm to hm has V1A = 1, cible = 6, step -5, and the answer is
                ' 0.00007.
                TamponOk.Text = Format(W1A / 100000, "0.#######")
            ElseIf V1A - cible = -6 Then
                TamponOk.Text = Format(W1A / 1000000, "0.#######")
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Reponse was locked by the previous grading or time-up, so it is re-enabled here. The
            ' typed text and the revealed solution in ReponseOk are also emptied so the new round
            ' starts blank.
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Mass round: this is the same generator with units from mg to kg, so 3kg to g traces
        ' exactly like 3km to m and gives 3000.
        If Conversion.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Distance.Visible = False
            Poids.Visible = True
            Capacite.Visible = False
            TamponOk.Visible = False
            Masquer1.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""

            Timer1.Start()
            Chrono.Text = "120"
            Dim unite1 As String = "mg"
            Dim unite2 As String = "cg"
            Dim unite3 As String = "dg"
            Dim unite4 As String = "g"
            Dim unite5 As String = "dag"
            Dim unite6 As String = "hg"
            Dim unite7 As String = "kg"

            Dim cible As Integer
            Dim V1A As Integer
            Dim W1A As Integer

            Randomize()
            cible = CInt(Int(7 * (Rnd() + 0)) + 1)
            If cible = 1 Then
                VConver1.Text = unite1
            ElseIf cible = 2 Then
                VConver1.Text = unite2
            ElseIf cible = 3 Then
                VConver1.Text = unite3
            ElseIf cible = 4 Then
                VConver1.Text = unite4
            ElseIf cible = 5 Then
                VConver1.Text = unite5
            ElseIf cible = 6 Then
                VConver1.Text = unite6
            ElseIf cible = 7 Then
                VConver1.Text = unite7
            End If

            Randomize()
            V1A = CInt(Int(7 * (Rnd() + 0)) + 1)
            W1A = CInt(Int(50 * (Rnd() + 0)))
            If V1A = 1 Then
                Conver1.Text = W1A.ToString & unite1.ToString
            ElseIf V1A = 2 Then
                Conver1.Text = W1A.ToString & unite2.ToString
            ElseIf V1A = 3 Then
                Conver1.Text = W1A.ToString & unite3.ToString
            ElseIf V1A = 4 Then
                Conver1.Text = W1A.ToString & unite4.ToString
            ElseIf V1A = 5 Then
                Conver1.Text = W1A.ToString & unite5.ToString
            ElseIf V1A = 6 Then
                Conver1.Text = W1A.ToString & unite6.ToString
            ElseIf V1A = 7 Then
                Conver1.Text = W1A.ToString & unite7.ToString
            End If

            If V1A - cible = 1 Then
                TamponOk.Text = W1A * 10
            ElseIf V1A - cible = 2 Then
                TamponOk.Text = W1A * 100
            ElseIf V1A - cible = 3 Then
                TamponOk.Text = W1A * 1000
            ElseIf V1A - cible = 4 Then
                TamponOk.Text = W1A * 10000
            ElseIf V1A - cible = 5 Then
                TamponOk.Text = W1A * 100000
            ElseIf V1A - cible = 6 Then
                TamponOk.Text = W1A * 1000000
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A * 1
            End If

            If V1A - cible = -1 Then
                TamponOk.Text = W1A / 10
            ElseIf V1A - cible = -2 Then
                TamponOk.Text = W1A / 100
            ElseIf V1A - cible = -3 Then
                TamponOk.Text = W1A / 1000
            ElseIf V1A - cible = -4 Then
                TamponOk.Text = W1A / 10000
            ElseIf V1A - cible = -5 Then
                TamponOk.Text = Format(W1A / 100000, "0.#######")
            ElseIf V1A - cible = -6 Then
                TamponOk.Text = Format(W1A / 1000000, "0.#######")
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Capacity round: only the six units from ml to hl are used.
        If Conversion.SelectedIndex = 3 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Distance.Visible = False
            Poids.Visible = False
            Capacite.Visible = True
            TamponOk.Visible = False
            Masquer1.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""

            Timer1.Start()
            Chrono.Text = "120"
            Dim unite1 As String = "ml"
            Dim unite2 As String = "cl"
            Dim unite3 As String = "dl"
            Dim unite4 As String = "l"
            Dim unite5 As String = "dal"
            Dim unite6 As String = "hl"
            ' The empty unite7 is never reached, because both random indexes here come from 6 *
            ' Rnd and stay within 1..6.
            Dim unite7 As String = ""

            Dim cible As Integer
            Dim V1A As Integer
            Dim W1A As Integer

            Randomize()
            ' Because the range is 1..6, the step is capped at ±5, so the tables below stop at
            ' 100000 and need no six-step case. For example, 4hl to ml has V1A = 6 and cible = 1,
            ' which gives 400000.
            cible = CInt(Int(6 * (Rnd() + 0)) + 1)
            If cible = 1 Then
                VConver1.Text = unite1
            ElseIf cible = 2 Then
                VConver1.Text = unite2
            ElseIf cible = 3 Then
                VConver1.Text = unite3
            ElseIf cible = 4 Then
                VConver1.Text = unite4
            ElseIf cible = 5 Then
                VConver1.Text = unite5
            ElseIf cible = 6 Then
                VConver1.Text = unite6
            End If

            Randomize()
            V1A = CInt(Int(6 * (Rnd() + 0)) + 1)
            W1A = CInt(Int(50 * (Rnd() + 0)))
            If V1A = 1 Then
                Conver1.Text = W1A.ToString & unite1.ToString
            ElseIf V1A = 2 Then
                Conver1.Text = W1A.ToString & unite2.ToString
            ElseIf V1A = 3 Then
                Conver1.Text = W1A.ToString & unite3.ToString
            ElseIf V1A = 4 Then
                Conver1.Text = W1A.ToString & unite4.ToString
            ElseIf V1A = 5 Then
                Conver1.Text = W1A.ToString & unite5.ToString
            ElseIf V1A = 6 Then
                Conver1.Text = W1A.ToString & unite6.ToString
            End If

            If V1A - cible = 1 Then
                TamponOk.Text = W1A * 10
            ElseIf V1A - cible = 2 Then
                TamponOk.Text = W1A * 100
            ElseIf V1A - cible = 3 Then
                TamponOk.Text = W1A * 1000
            ElseIf V1A - cible = 4 Then
                TamponOk.Text = W1A * 10000
            ElseIf V1A - cible = 5 Then
                TamponOk.Text = W1A * 100000
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A * 1
            End If

            If V1A - cible = -1 Then
                TamponOk.Text = W1A / 10
            ElseIf V1A - cible = -2 Then
                TamponOk.Text = W1A / 100
            ElseIf V1A - cible = -3 Then
                TamponOk.Text = W1A / 1000
            ElseIf V1A - cible = -4 Then
                TamponOk.Text = W1A / 10000
            ElseIf V1A - cible = -5 Then
                ' Five steps down is the deepest division for capacity. For example, 2ml to hl
                ' gives Format(2 / 100000) = 0.00002, written with the culture's decimal
                ' separator.
                TamponOk.Text = Format(W1A / 100000, "0.#######")
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Grades the typed answer for the selected family against what the last generated round
    ''' stored. With index 0 selected, nothing happens.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If Conversion.SelectedIndex = 1 Then
            ReponseOk.Text = TamponOk.Text & VConver1.Text
            ' The solution is shown on every click; after time-up nothing is graded and the
            ' time-up result stays.
            Distance.Visible = True
            Poids.Visible = False
            Masquer1.Visible = False
            ' Chrono.Text is text being compared with the number 0, so the comparison is made
            ' after an implicit conversion. It becomes true once Timer1_Tick has counted all the
            ' way down.
            If Chrono.Text = 0 Then Exit Sub
            ' The check is an exact string comparison with TamponOk followed by the target unit,
            ' with no trimming and no number parsing. For the 3km to m round, only 3000m matches;
            ' 3000 m or 3000 count as wrong.
            If Reponse.Text = TamponOk.Text & VConver1.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                TamponOk.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            ' This test is the exact negation of the one above, so exactly one outcome is shown.
            ' Both outcomes stop the countdown and lock Reponse, and clicking again just grades
            ' the same text once more.
            If Reponse.Text <> TamponOk.Text & VConver1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If

        ' Mass grading works like the length branch, comparing Reponse with the stored number
        ' followed by the mass unit in VConver1.
        If Conversion.SelectedIndex = 2 Then
            ReponseOk.Text = TamponOk.Text & VConver1.Text
            ' The solution is shown on every click; after time-up nothing is graded and the
            ' time-up result stays.
            Distance.Visible = False
            Poids.Visible = True
            Masquer1.Visible = False
            If Chrono.Text = 0 Then Exit Sub
            If Reponse.Text = TamponOk.Text & VConver1.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                TamponOk.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            If Reponse.Text <> TamponOk.Text & VConver1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If

        ' Capacity grading uses the same exact comparison. VConver1 holds the capacity unit, so
        ' for the 4hl to ml round the text 400000ml is what matches.
        If Conversion.SelectedIndex = 3 Then
            ReponseOk.Text = TamponOk.Text & VConver1.Text
            ' The solution is shown on every click; after time-up nothing is graded and the
            ' time-up result stays.
            Distance.Visible = False
            Poids.Visible = True
            Masquer1.Visible = False
            If Chrono.Text = 0 Then Exit Sub
            If Reponse.Text = TamponOk.Text & VConver1.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                TamponOk.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
            If Reponse.Text <> TamponOk.Text & VConver1.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Generates a new round for the family already selected, without touching the list, so the
    ''' learner can practise repeatedly. Each branch repeats the corresponding branch of
    ''' Conversion_SelectedIndexChanged, and with index 0 nothing happens.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If Conversion.SelectedIndex = 1 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Distance.Visible = True
            Poids.Visible = False
            Capacite.Visible = False
            TamponOk.Visible = False
            Masquer1.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""

            Timer1.Start()
            Chrono.Text = "120"
            Dim unite1 As String = "mm"
            Dim unite2 As String = "cm"
            Dim unite3 As String = "dm"
            Dim unite4 As String = "m"
            Dim unite5 As String = "dam"
            Dim unite6 As String = "hm"
            Dim unite7 As String = "km"

            Dim cible As Integer
            Dim V1A As Integer
            Dim W1A As Integer

            Randomize()
            ' The target and source indexes are drawn independently, so they can be equal. A step
            ' of 0 then makes the answer the quantity itself; for example, 12cm to cm expects
            ' 12cm.
            cible = CInt(Int(7 * (Rnd() + 0)) + 1)
            If cible = 1 Then
                VConver1.Text = unite1
            ElseIf cible = 2 Then
                VConver1.Text = unite2
            ElseIf cible = 3 Then
                VConver1.Text = unite3
            ElseIf cible = 4 Then
                VConver1.Text = unite4
            ElseIf cible = 5 Then
                VConver1.Text = unite5
            ElseIf cible = 6 Then
                VConver1.Text = unite6
            ElseIf cible = 7 Then
                VConver1.Text = unite7
            End If

            Randomize()
            V1A = CInt(Int(7 * (Rnd() + 0)) + 1)
            W1A = CInt(Int(50 * (Rnd() + 0)))
            If V1A = 1 Then
                Conver1.Text = W1A.ToString & unite1.ToString
            ElseIf V1A = 2 Then
                Conver1.Text = W1A.ToString & unite2.ToString
            ElseIf V1A = 3 Then
                Conver1.Text = W1A.ToString & unite3.ToString
            ElseIf V1A = 4 Then
                Conver1.Text = W1A.ToString & unite4.ToString
            ElseIf V1A = 5 Then
                Conver1.Text = W1A.ToString & unite5.ToString
            ElseIf V1A = 6 Then
                Conver1.Text = W1A.ToString & unite6.ToString
            ElseIf V1A = 7 Then
                Conver1.Text = W1A.ToString & unite7.ToString
            End If

            If V1A - cible = 1 Then
                TamponOk.Text = W1A * 10
            ElseIf V1A - cible = 2 Then
                TamponOk.Text = W1A * 100
            ElseIf V1A - cible = 3 Then
                TamponOk.Text = W1A * 1000
            ElseIf V1A - cible = 4 Then
                TamponOk.Text = W1A * 10000
            ElseIf V1A - cible = 5 Then
                TamponOk.Text = W1A * 100000
            ElseIf V1A - cible = 6 Then
                TamponOk.Text = W1A * 1000000
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A * 1
            End If

            If V1A - cible = -1 Then
                TamponOk.Text = W1A / 10
            ElseIf V1A - cible = -2 Then
                TamponOk.Text = W1A / 100
            ElseIf V1A - cible = -3 Then
                TamponOk.Text = W1A / 1000
            ElseIf V1A - cible = -4 Then
                TamponOk.Text = W1A / 10000
            ElseIf V1A - cible = -5 Then
                ' The seven optional decimals in this format cover the smallest non-zero result, 1
                ' / 1000000 = 0.000001 at six steps down, with room to spare.
                TamponOk.Text = Format(W1A / 100000, "0.#######")
            ElseIf V1A - cible = -6 Then
                TamponOk.Text = Format(W1A / 1000000, "0.#######")
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Mass round started from the button. The deepest division here is 49mg to kg, a step of
        ' -6, which gives 0.000049 through Format.
        If Conversion.SelectedIndex = 2 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Distance.Visible = False
            Poids.Visible = True
            Capacite.Visible = False
            TamponOk.Visible = False
            Masquer1.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""

            Timer1.Start()
            Chrono.Text = "120"
            Dim unite1 As String = "mg"
            Dim unite2 As String = "cg"
            Dim unite3 As String = "dg"
            Dim unite4 As String = "g"
            Dim unite5 As String = "dag"
            Dim unite6 As String = "hg"
            Dim unite7 As String = "kg"

            Dim cible As Integer
            Dim V1A As Integer
            Dim W1A As Integer

            Randomize()
            cible = CInt(Int(7 * (Rnd() + 0)) + 1)
            If cible = 1 Then
                VConver1.Text = unite1
            ElseIf cible = 2 Then
                VConver1.Text = unite2
            ElseIf cible = 3 Then
                VConver1.Text = unite3
            ElseIf cible = 4 Then
                VConver1.Text = unite4
            ElseIf cible = 5 Then
                VConver1.Text = unite5
            ElseIf cible = 6 Then
                VConver1.Text = unite6
            ElseIf cible = 7 Then
                VConver1.Text = unite7
            End If

            Randomize()
            V1A = CInt(Int(7 * (Rnd() + 0)) + 1)
            W1A = CInt(Int(50 * (Rnd() + 0)))
            If V1A = 1 Then
                Conver1.Text = W1A.ToString & unite1.ToString
            ElseIf V1A = 2 Then
                Conver1.Text = W1A.ToString & unite2.ToString
            ElseIf V1A = 3 Then
                Conver1.Text = W1A.ToString & unite3.ToString
            ElseIf V1A = 4 Then
                Conver1.Text = W1A.ToString & unite4.ToString
            ElseIf V1A = 5 Then
                Conver1.Text = W1A.ToString & unite5.ToString
            ElseIf V1A = 6 Then
                Conver1.Text = W1A.ToString & unite6.ToString
            ElseIf V1A = 7 Then
                Conver1.Text = W1A.ToString & unite7.ToString
            End If

            If V1A - cible = 1 Then
                TamponOk.Text = W1A * 10
            ElseIf V1A - cible = 2 Then
                TamponOk.Text = W1A * 100
            ElseIf V1A - cible = 3 Then
                TamponOk.Text = W1A * 1000
            ElseIf V1A - cible = 4 Then
                TamponOk.Text = W1A * 10000
            ElseIf V1A - cible = 5 Then
                TamponOk.Text = W1A * 100000
            ElseIf V1A - cible = 6 Then
                TamponOk.Text = W1A * 1000000
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A * 1
            End If

            If V1A - cible = -1 Then
                TamponOk.Text = W1A / 10
            ElseIf V1A - cible = -2 Then
                TamponOk.Text = W1A / 100
            ElseIf V1A - cible = -3 Then
                TamponOk.Text = W1A / 1000
            ElseIf V1A - cible = -4 Then
                TamponOk.Text = W1A / 10000
            ElseIf V1A - cible = -5 Then
                TamponOk.Text = Format(W1A / 100000, "0.#######")
            ElseIf V1A - cible = -6 Then
                TamponOk.Text = Format(W1A / 1000000, "0.#######")
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' Capacity round started from the button, drawn from the six units ml to hl just like the
        ' list handler.
        If Conversion.SelectedIndex = 3 Then
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Distance.Visible = False
            Poids.Visible = False
            Capacite.Visible = True
            TamponOk.Visible = False
            Masquer1.Visible = False
            Nbre1.Text = ""
            Nbre2.Text = ""
            Nbre3.Text = ""
            Nbre4.Text = ""
            Nbre5.Text = ""
            Nbre6.Text = ""
            Nbre7.Text = ""

            Timer1.Start()
            Chrono.Text = "120"
            Dim unite1 As String = "ml"
            Dim unite2 As String = "cl"
            Dim unite3 As String = "dl"
            Dim unite4 As String = "l"
            Dim unite5 As String = "dal"
            Dim unite6 As String = "hl"
            Dim unite7 As String = ""

            Dim cible As Integer
            Dim V1A As Integer
            Dim W1A As Integer

            Randomize()
            ' The source and target indexes both use 6 * Rnd; if this range changed to 7, the
            ' empty unite7 would become a possible target.
            cible = CInt(Int(6 * (Rnd() + 0)) + 1)
            If cible = 1 Then
                VConver1.Text = unite1
            ElseIf cible = 2 Then
                VConver1.Text = unite2
            ElseIf cible = 3 Then
                VConver1.Text = unite3
            ElseIf cible = 4 Then
                VConver1.Text = unite4
            ElseIf cible = 5 Then
                VConver1.Text = unite5
            ElseIf cible = 6 Then
                VConver1.Text = unite6
            End If

            Randomize()
            V1A = CInt(Int(6 * (Rnd() + 0)) + 1)
            W1A = CInt(Int(50 * (Rnd() + 0)))
            If V1A = 1 Then
                Conver1.Text = W1A.ToString & unite1.ToString
            ElseIf V1A = 2 Then
                Conver1.Text = W1A.ToString & unite2.ToString
            ElseIf V1A = 3 Then
                Conver1.Text = W1A.ToString & unite3.ToString
            ElseIf V1A = 4 Then
                Conver1.Text = W1A.ToString & unite4.ToString
            ElseIf V1A = 5 Then
                Conver1.Text = W1A.ToString & unite5.ToString
            ElseIf V1A = 6 Then
                Conver1.Text = W1A.ToString & unite6.ToString
            End If

            ' The largest possible product here is 49hl to ml, a step of 5, which gives 4900000.
            If V1A - cible = 1 Then
                TamponOk.Text = W1A * 10
            ElseIf V1A - cible = 2 Then
                TamponOk.Text = W1A * 100
            ElseIf V1A - cible = 3 Then
                TamponOk.Text = W1A * 1000
            ElseIf V1A - cible = 4 Then
                TamponOk.Text = W1A * 10000
            ElseIf V1A - cible = 5 Then
                TamponOk.Text = W1A * 100000
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A * 1
            End If

            If V1A - cible = -1 Then
                TamponOk.Text = W1A / 10
            ElseIf V1A - cible = -2 Then
                TamponOk.Text = W1A / 100
            ElseIf V1A - cible = -3 Then
                TamponOk.Text = W1A / 1000
            ElseIf V1A - cible = -4 Then
                TamponOk.Text = W1A / 10000
            ElseIf V1A - cible = -5 Then
                TamponOk.Text = Format(W1A / 100000, "0.#######")
            ElseIf V1A - cible = 0 Then
                TamponOk.Text = W1A / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False

            Timer1.Start()
            Chrono.Text = "120"

            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts the round down one tick per Timer1 event. The interval comes from the timer's own
    ''' setup, so 120 is a number of ticks rather than a fixed duration.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Subtracting from Text relies on implicit string-to-number conversion, and the result is
        ' written back as text. Chrono must therefore hold only digits whenever the timer is
        ' running.
        Chrono.Text -= 1
        ' At 0 the round ends as failed: the timer stops, the failure picture and time-up text
        ' appear, and Reponse is locked. TexteRater stays hidden as the round set it, so the
        ' time-up text appears rather than the wrong-answer text.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
        End If
    End Sub

End Class
