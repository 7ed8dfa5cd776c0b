''' <summary>
''' Runs a timed quiz on metric unit conversions. The user picks length, weight or capacity in the
''' Conversion list, gets a random quantity in one unit, and must type its value in another unit
''' before a countdown ends. Conversion_SelectedIndexChanged and BtnOperation_Click build a question
''' the same way. They write the given quantity to Conver1, the target unit to VConver1 and the
''' expected number to the hidden TamponOk, then restart Timer1 with Chrono at 180. BtnReponse_Click
''' compares the typed text with TamponOk followed by VConver1 and shows the found or missed
''' feedback, while Timer1_Tick counts Chrono down and ends the round at zero. All shared state
''' lives in the controls' Text, Visible and Enabled properties.
''' </summary>
Public Class JeuxPAConversion

    ''' <summary>
    ''' Puts the form into its idle state before any question exists. It hides the result images and
    ''' texts, the Distance, Poids and Capacite controls, TamponOk and TempsFini, leaves the answer
    ''' box enabled and empty, and fills the Conversion list.
    ''' </summary>
    Private Sub JeuxPAConversion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Distance.Visible = False
        Poids.Visible = False
        Capacite.Visible = False
        TamponOk.Visible = False
        ' Masquer1 is the only one of these shown at start, and every question or grading step
        ' hides it again.
        Masquer1.Visible = True
        TempsFini.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        ReponseOk.Text = ""
        Reponse.Text = ""

        Dim choix As String = "Choice"
        Dim longueur As String = "Length"
        Dim masse As String = "Weight"
        Dim volume As String = "capacity"
        ' The item order fixes the meaning of SelectedIndex in every handler below: 0 is the
        ' prompt and matches no branch, 1 is length, 2 is weight and 3 is capacity. Reordering or
        ' inserting items changes which quiz each index runs.
        Conversion.Items.AddRange(New Object() {choix, longueur, masse, volume})
        ' Moving the index from its initial -1 to 0 raises SelectedIndexChanged, which does
        ' nothing for index 0. No question or countdown starts until the user picks a kind.
        Conversion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a fresh question whenever the user picks a kind of conversion. The three branches are
    ''' separate Ifs keyed on SelectedIndex, and each shows only its own Distance, Poids or Capacite
    ''' control.
    ''' </summary>
    Private Sub Conversion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Conversion.SelectedIndexChanged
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
            ' Chrono.Text holds the remaining count as text. Timer1_Tick decrements it and ends
            ' the round at 0, and BtnReponse_Click stops grading once it reads 0.
            Timer1.Start()
            Chrono.Text = "180"

            ' The units are listed from smallest to largest, and the branches below number them 1
            ' to 7 in this order. The difference between two positions is therefore the power of
            ' ten between the units.
            Dim milimetre As String = "mm"
            Dim centimetre As String = "cm"
            Dim decimetre As String = "dm"
            Dim metre As String = "m"
            Dim decametre As String = "dam"
            Dim hectometre As String = "hm"
            Dim kilometre As String = "km"

            Dim k As Integer
            Randomize()
            ' Rnd returns a value in [0, 1), so Rnd() * 7 + 1 lies in [1, 8) and Int truncates it
            ' to a whole number from 1 to 7. k is the unit the answer must be written in.
            k = Int(Rnd() * 7 + 1)
            ' VConver1 shows the target unit, and grading appends the same text to the expected
            ' number.
            If k = 1 Then
                VConver1.Text = milimetre
            ElseIf k = 2 Then
                VConver1.Text = centimetre
            ElseIf k = 3 Then
                VConver1.Text = decimetre
            ElseIf k = 4 Then
                VConver1.Text = metre
            ElseIf k = 5 Then
                VConver1.Text = decametre
            ElseIf k = 6 Then
                VConver1.Text = hectometre
            ElseIf k = 7 Then
                VConver1.Text = kilometre
            End If

            Dim q As Integer
            Randomize()
            ' q picks the unit of the given quantity on the same 1 to 7 scale, independently of k.
            ' The two can be equal, and the answer is then the number unchanged.
            q = Int(Rnd() * 7 + 1)

            Dim j As Integer
            Randomize()
            ' j is the given number, a whole value from 0 to 49 since Int truncates Rnd() * 50.
            j = Int(Rnd() * 50)
            ' Conver1 shows the quantity as digits followed directly by the unit with no space,
            ' for example 12dm.
            If q = 1 Then
                Conver1.Text = j.ToString + milimetre.ToString
            ElseIf q = 2 Then
                Conver1.Text = j.ToString + centimetre.ToString
            ElseIf q = 3 Then
                Conver1.Text = j.ToString + decimetre.ToString
            ElseIf q = 4 Then
                Conver1.Text = j.ToString + metre.ToString
            ElseIf q = 5 Then
                Conver1.Text = j.ToString + decametre.ToString
            ElseIf q = 6 Then
                Conver1.Text = j.ToString + hectometre.ToString
            ElseIf q = 7 Then
                Conver1.Text = j.ToString + kilometre.ToString
            End If

            ' q - k counts how many tenfold steps the given unit lies above the target unit. A
            ' positive count means converting down to a smaller unit, so j is multiplied by 10 per
            ' step. Example: q = 5 (dam), k = 2 (cm) and j = 3 give q - k = 3 and TamponOk = 3000,
            ' so the expected answer is 3000cm.
            If q - k = 1 Then
                ' Assigning the Integer product to Text relies on implicit conversion to its plain
                ' decimal string, which is exactly the text the user must type.
                TamponOk.Text = j * 10
            ElseIf q - k = 2 Then
                TamponOk.Text = j * 100
            ElseIf q - k = 3 Then
                TamponOk.Text = j * 1000
            ElseIf q - k = 4 Then
                TamponOk.Text = j * 10000
            ElseIf q - k = 5 Then
                TamponOk.Text = j * 100000
            ElseIf q - k = 6 Then
                ' Six steps is the largest gap on a seven-unit scale, and the biggest product, 49
                ' * 1000000, still fits in an Integer.
                TamponOk.Text = j * 1000000
            ElseIf q - k = 0 Then
                ' A zero difference is matched here and again in the next chain. Both give j, so
                ' the second assignment writes the same text.
                TamponOk.Text = j * 1
            End If

            ' A negative difference means the target unit is larger, so j is divided and the
            ' Double result may be fractional. Example: q = 2 (cm), k = 4 (m) and j = 45 give q -
            ' k = -2 and 0.45, expected as 0.45m with the current culture's decimal separator.
            If q - k = -1 Then
                TamponOk.Text = j / 10
            ElseIf q - k = -2 Then
                TamponOk.Text = j / 100
            ElseIf q - k = -3 Then
                TamponOk.Text = j / 1000
            ElseIf q - k = -4 Then
                TamponOk.Text = j / 10000
            ElseIf q - k = -5 Then
                ' From five steps down the quotient can fall below 0.0001, where the default
                ' Double text switches to exponential form, such as 1E-05 for j = 1. The format
                ' string forces plain decimals with up to seven fraction digits, enough for j /
                ' 1000000. Example: j = 25 gives 0.00025.
                TamponOk.Text = Format(j / 100000, "0.#######")
            ElseIf q - k = -6 Then
                TamponOk.Text = Format(j / 1000000, "0.#######")
            ElseIf q - k = 0 Then
                ' j / 1 is a Double with no fraction, so its text is the plain whole number,
                ' matching the value set by the previous chain.
                TamponOk.Text = j / 1
            End If

            ' With the answer computed, all feedback from the previous round is cleared and the
            ' answer box is reopened, so a new question always starts ungraded.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ' ReponseOk, which BtnReponse_Click fills with the solution, is emptied so the new
            ' question's answer is not shown.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Weight uses the same seven-step decimal scale as length with grams in place of metres,
        ' so its generation and answer rules are identical.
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
            Chrono.Text = "180"

            ' Positions 1 to 7 run from mg to kg in tenfold steps.
            Dim milligramme As String = "mg"
            Dim centigramme As String = "cg"
            Dim decigramme As String = "dg"
            Dim gramme As String = "g"
            Dim decagramme As String = "dag"
            Dim hectogramme As String = "hg"
            Dim kilogramme As String = "kg"

            Dim k As Integer
            Randomize()
            ' k, drawn from 1 to 7, picks the unit the answer must be written in.
            k = Int(Rnd() * 7 + 1)
            If k = 1 Then
                VConver1.Text = milligramme
            ElseIf k = 2 Then
                VConver1.Text = centigramme
            ElseIf k = 3 Then
                VConver1.Text = decigramme
            ElseIf k = 4 Then
                VConver1.Text = gramme
            ElseIf k = 5 Then
                VConver1.Text = decagramme
            ElseIf k = 6 Then
                VConver1.Text = hectogramme
            ElseIf k = 7 Then
                VConver1.Text = kilogramme
            End If

            Dim q As Integer
            Randomize()
            q = Int(Rnd() * 7 + 1)

            Dim j As Integer
            Randomize()
            ' The given number j is again a whole value from 0 to 49.
            j = Int(Rnd() * 50)
            If q = 1 Then
                Conver1.Text = j.ToString + milligramme.ToString
            ElseIf q = 2 Then
                Conver1.Text = j.ToString + centigramme.ToString
            ElseIf q = 3 Then
                Conver1.Text = j.ToString + decigramme.ToString
            ElseIf q = 4 Then
                Conver1.Text = j.ToString + gramme.ToString
            ElseIf q = 5 Then
                Conver1.Text = j.ToString + decagramme.ToString
            ElseIf q = 6 Then
                Conver1.Text = j.ToString + hectogramme.ToString
            ElseIf q = 7 Then
                Conver1.Text = j.ToString + kilogramme.ToString
            End If

            ' Example: q = 7 (kg), k = 4 (g) and j = 2 give three steps and TamponOk = 2000,
            ' expected as 2000g.
            If q - k = 1 Then
                TamponOk.Text = j * 10
            ElseIf q - k = 2 Then
                TamponOk.Text = j * 100
            ElseIf q - k = 3 Then
                TamponOk.Text = j * 1000
            ElseIf q - k = 4 Then
                TamponOk.Text = j * 10000
            ElseIf q - k = 5 Then
                TamponOk.Text = j * 100000
            ElseIf q - k = 6 Then
                TamponOk.Text = j * 1000000
            ElseIf q - k = 0 Then
                TamponOk.Text = j * 1
            End If

            ' Example: q = 1 (mg), k = 7 (kg) and j = 49 give q - k = -6, and 49 / 1000000 is
            ' formatted as 0.000049, expected as 0.000049kg.
            If q - k = -1 Then
                TamponOk.Text = j / 10
            ElseIf q - k = -2 Then
                TamponOk.Text = j / 100
            ElseIf q - k = -3 Then
                TamponOk.Text = j / 1000
            ElseIf q - k = -4 Then
                TamponOk.Text = j / 10000
            ElseIf q - k = -5 Then
                TamponOk.Text = Format(j / 100000, "0.#######")
            ElseIf q - k = -6 Then
                TamponOk.Text = Format(j / 1000000, "0.#######")
            ElseIf q - k = 0 Then
                TamponOk.Text = j / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

        ' Capacity has six units, from ml to hl, so k and q range over 1 to 6 and q - k stays
        ' between -5 and 5. The six-step cases of the other kinds therefore do not appear here.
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
            Chrono.Text = "180"

            Dim millilitre As String = "ml"
            Dim centilitre As String = "cl"
            Dim decilitre As String = "dl"
            Dim litre As String = "l"
            Dim decalitre As String = "dal"
            Dim hectolitre As String = "hl"
            Dim beau As String = ""

            Dim k As Integer
            Randomize()
            ' Rnd() * 6 + 1 truncated by Int yields 1 to 6, matching the six capacity units.
            k = Int(Rnd() * 6 + 1)
            If k = 1 Then
                VConver1.Text = millilitre
            ElseIf k = 2 Then
                VConver1.Text = centilitre
            ElseIf k = 3 Then
                VConver1.Text = decilitre
            ElseIf k = 4 Then
                VConver1.Text = litre
            ElseIf k = 5 Then
                VConver1.Text = decalitre
            ElseIf k = 6 Then
                VConver1.Text = hectolitre
            End If

            Dim q As Integer
            Randomize()
            q = Int(Rnd() * 6 + 1)

            Dim j As Integer
            Randomize()
            ' j is the given number, a whole value from 0 to 49.
            j = Int(Rnd() * 50)
            If q = 1 Then
                Conver1.Text = j.ToString + millilitre.ToString
            ElseIf q = 2 Then
                Conver1.Text = j.ToString + centilitre.ToString
            ElseIf q = 3 Then
                Conver1.Text = j.ToString + decilitre.ToString
            ElseIf q = 4 Then
                Conver1.Text = j.ToString + litre.ToString
            ElseIf q = 5 Then
                Conver1.Text = j.ToString + decalitre.ToString
            ElseIf q = 6 Then
                Conver1.Text = j.ToString + hectolitre.ToString
            End If

            ' Example: q = 6 (hl), k = 1 (ml) and j = 4 give five steps and TamponOk = 400000,
            ' expected as 400000ml.
            If q - k = 1 Then
                TamponOk.Text = j * 10
            ElseIf q - k = 2 Then
                TamponOk.Text = j * 100
            ElseIf q - k = 3 Then
                TamponOk.Text = j * 1000
            ElseIf q - k = 4 Then
                TamponOk.Text = j * 10000
            ElseIf q - k = 5 Then
                TamponOk.Text = j * 100000
            ElseIf q - k = 0 Then
                TamponOk.Text = j * 1
            End If

            If q - k = -1 Then
                TamponOk.Text = j / 10
            ElseIf q - k = -2 Then
                TamponOk.Text = j / 100
            ElseIf q - k = -3 Then
                TamponOk.Text = j / 1000
            ElseIf q - k = -4 Then
                TamponOk.Text = j / 10000
            ElseIf q - k = -5 Then
                ' Example: q = 1 (ml), k = 6 (hl) and j = 7 give -5, and the formatted quotient is
                ' 0.00007, expected as 0.00007hl.
                TamponOk.Text = Format(j / 100000, "0.#######")
            ElseIf q - k = 0 Then
                TamponOk.Text = j / 1
            End If

            ' Feedback is cleared and the answer box reopened, as for the other kinds.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Grades the typed answer for the selected kind. Each branch first writes the full solution to
    ''' ReponseOk. Unless the countdown is at 0, it then compares Reponse with the same solution
    ''' text and shows either the found or the missed feedback.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        If Conversion.SelectedIndex = 1 Then
            ' The expected answer is the hidden number in TamponOk followed by the target unit
            ' with no space, for example 3000cm.
            ReponseOk.Text = (TamponOk.Text + VConver1.Text)
            ' The solution is shown on every click; after time-up nothing is graded and the
            ' time-up result stays.
            Distance.Visible = True
            Poids.Visible = False
            Masquer1.Visible = False
            ' Chrono.Text is converted implicitly to a number for this comparison. It reads 0 only
            ' after Timer1_Tick has run the countdown out.
            If Chrono.Text = 0 Then Exit Sub

            ' The match is on the exact text, so a space before the unit, a different decimal
            ' separator or extra digits such as 3000.0cm count as wrong.
            If Reponse.Text = (TamponOk.Text + VConver1.Text) Then
                ' Stopping the timer freezes Chrono at its current value, so a later Tick cannot
                ' replace the result with the time-up state.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                TamponOk.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                ' Disabling the box keeps the graded text fixed. Only BtnOperation or a new
                ' selection in Conversion enables it again.
                Reponse.Enabled = False
            End If

            ' This test is the exact complement of the one above, so each click that reaches
            ' grading runs exactly one of the two blocks.
            If Reponse.Text <> (TamponOk.Text + VConver1.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If

        ' Weight answers are graded with the same exact-text rule as length.
        If Conversion.SelectedIndex = 2 Then
            ReponseOk.Text = (TamponOk.Text + VConver1.Text)
            ' The solution is shown on every click; after time-up nothing is graded and the
            ' time-up result stays.
            Distance.Visible = False
            Poids.Visible = True
            Masquer1.Visible = False
            If Chrono.Text = 0 Then Exit Sub

            If Reponse.Text = (TamponOk.Text + VConver1.Text) Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                TamponOk.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If

            If Reponse.Text <> (TamponOk.Text + VConver1.Text) Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If
        End If

        ' Capacity answers use the same solution format and the same exact-text comparison.
        If Conversion.SelectedIndex = 3 Then
            ReponseOk.Text = (TamponOk.Text + VConver1.Text)
            ' The solution is shown on every click; after time-up nothing is graded and the
            ' time-up result stays.
            Distance.Visible = False
            Poids.Visible = True
            Masquer1.Visible = False
            If Chrono.Text = 0 Then Exit Sub

            If Reponse.Text = (TamponOk.Text + VConver1.Text) Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                TamponOk.Visible = False
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
            End If

            If Reponse.Text <> (TamponOk.Text + VConver1.Text) Then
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
    ''' Generates a new question of the currently selected kind with the same steps as
    ''' Conversion_SelectedIndexChanged. The user can get another question without changing the
    ''' list, and nothing happens while index 0 is selected.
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
            ' The countdown restarts from 180 for every new question, whether or not the previous
            ' one was answered.
            Timer1.Start()
            Chrono.Text = "180"

            Dim milimetre As String = "mm"
            Dim centimetre As String = "cm"
            Dim decimetre As String = "dm"
            Dim metre As String = "m"
            Dim decametre As String = "dam"
            Dim hectometre As String = "hm"
            Dim kilometre As String = "km"

            Dim k As Integer
            Randomize()
            ' Target unit k, from 1 (mm) to 7 (km), drawn as in the selection handler.
            k = Int(Rnd() * 7 + 1)
            If k = 1 Then
                VConver1.Text = milimetre
            ElseIf k = 2 Then
                VConver1.Text = centimetre
            ElseIf k = 3 Then
                VConver1.Text = decimetre
            ElseIf k = 4 Then
                VConver1.Text = metre
            ElseIf k = 5 Then
                VConver1.Text = decametre
            ElseIf k = 6 Then
                VConver1.Text = hectometre
            ElseIf k = 7 Then
                VConver1.Text = kilometre
            End If

            Dim q As Integer
            Randomize()
            q = Int(Rnd() * 7 + 1)

            Dim j As Integer
            Randomize()
            j = Int(Rnd() * 50)
            If q = 1 Then
                Conver1.Text = j.ToString + milimetre.ToString
            ElseIf q = 2 Then
                Conver1.Text = j.ToString + centimetre.ToString
            ElseIf q = 3 Then
                Conver1.Text = j.ToString + decimetre.ToString
            ElseIf q = 4 Then
                Conver1.Text = j.ToString + metre.ToString
            ElseIf q = 5 Then
                Conver1.Text = j.ToString + decametre.ToString
            ElseIf q = 6 Then
                Conver1.Text = j.ToString + hectometre.ToString
            ElseIf q = 7 Then
                Conver1.Text = j.ToString + kilometre.ToString
            End If

            ' Tenfold factor per step from q down to k. Example: q = 4 (m), k = 1 (mm) and j = 12
            ' give 12000, expected as 12000mm.
            If q - k = 1 Then
                TamponOk.Text = j * 10
            ElseIf q - k = 2 Then
                TamponOk.Text = j * 100
            ElseIf q - k = 3 Then
                TamponOk.Text = j * 1000
            ElseIf q - k = 4 Then
                TamponOk.Text = j * 10000
            ElseIf q - k = 5 Then
                TamponOk.Text = j * 100000
            ElseIf q - k = 6 Then
                TamponOk.Text = j * 1000000
            ElseIf q - k = 0 Then
                TamponOk.Text = j * 1
            End If

            If q - k = -1 Then
                TamponOk.Text = j / 10
            ElseIf q - k = -2 Then
                TamponOk.Text = j / 100
            ElseIf q - k = -3 Then
                TamponOk.Text = j / 1000
            ElseIf q - k = -4 Then
                TamponOk.Text = j / 10000
            ElseIf q - k = -5 Then
                ' Formatted so that quotients below 0.0001 are written as plain decimals, not in
                ' exponential form.
                TamponOk.Text = Format(j / 100000, "0.#######")
            ElseIf q - k = -6 Then
                TamponOk.Text = Format(j / 1000000, "0.#######")
            ElseIf q - k = 0 Then
                TamponOk.Text = j / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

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
            Chrono.Text = "180"

            Dim milligramme As String = "mg"
            Dim centigramme As String = "cg"
            Dim decigramme As String = "dg"
            Dim gramme As String = "g"
            Dim decagramme As String = "dag"
            Dim hectogramme As String = "hg"
            Dim kilogramme As String = "kg"

            Dim k As Integer
            Randomize()
            ' k again from 1 (mg) to 7 (kg).
            k = Int(Rnd() * 7 + 1)
            If k = 1 Then
                VConver1.Text = milligramme
            ElseIf k = 2 Then
                VConver1.Text = centigramme
            ElseIf k = 3 Then
                VConver1.Text = decigramme
            ElseIf k = 4 Then
                VConver1.Text = gramme
            ElseIf k = 5 Then
                VConver1.Text = decagramme
            ElseIf k = 6 Then
                VConver1.Text = hectogramme
            ElseIf k = 7 Then
                VConver1.Text = kilogramme
            End If

            Dim q As Integer
            Randomize()
            q = Int(Rnd() * 7 + 1)

            Dim j As Integer
            Randomize()
            j = Int(Rnd() * 50)
            If q = 1 Then
                Conver1.Text = j.ToString + milligramme.ToString
            ElseIf q = 2 Then
                Conver1.Text = j.ToString + centigramme.ToString
            ElseIf q = 3 Then
                Conver1.Text = j.ToString + decigramme.ToString
            ElseIf q = 4 Then
                Conver1.Text = j.ToString + gramme.ToString
            ElseIf q = 5 Then
                Conver1.Text = j.ToString + decagramme.ToString
            ElseIf q = 6 Then
                Conver1.Text = j.ToString + hectogramme.ToString
            ElseIf q = 7 Then
                Conver1.Text = j.ToString + kilogramme.ToString
            End If

            ' Example: q = 5 (dag), k = 3 (dg) and j = 8 give two steps and 800, expected as
            ' 800dg.
            If q - k = 1 Then
                TamponOk.Text = j * 10
            ElseIf q - k = 2 Then
                TamponOk.Text = j * 100
            ElseIf q - k = 3 Then
                TamponOk.Text = j * 1000
            ElseIf q - k = 4 Then
                TamponOk.Text = j * 10000
            ElseIf q - k = 5 Then
                TamponOk.Text = j * 100000
            ElseIf q - k = 6 Then
                TamponOk.Text = j * 1000000
            ElseIf q - k = 0 Then
                TamponOk.Text = j * 1
            End If

            If q - k = -1 Then
                TamponOk.Text = j / 10
            ElseIf q - k = -2 Then
                TamponOk.Text = j / 100
            ElseIf q - k = -3 Then
                TamponOk.Text = j / 1000
            ElseIf q - k = -4 Then
                TamponOk.Text = j / 10000
            ElseIf q - k = -5 Then
                ' Example: q = 2 (cg), k = 7 (kg) and j = 30 give -5, formatted as 0.0003 and
                ' expected as 0.0003kg.
                TamponOk.Text = Format(j / 100000, "0.#######")
            ElseIf q - k = -6 Then
                TamponOk.Text = Format(j / 1000000, "0.#######")
            ElseIf q - k = 0 Then
                TamponOk.Text = j / 1
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If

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
            Chrono.Text = "180"

            Dim millilitre As String = "ml"
            Dim centilitre As String = "cl"
            Dim decilitre As String = "dl"
            Dim litre As String = "l"
            Dim decalitre As String = "dal"
            Dim hectolitre As String = "hl"
            Dim beau As String = ""

            Dim k As Integer
            Randomize()
            ' Six capacity units, so k and q each range over 1 to 6.
            k = Int(Rnd() * 6 + 1)
            If k = 1 Then
                VConver1.Text = millilitre
            ElseIf k = 2 Then
                VConver1.Text = centilitre
            ElseIf k = 3 Then
                VConver1.Text = decilitre
            ElseIf k = 4 Then
                VConver1.Text = litre
            ElseIf k = 5 Then
                VConver1.Text = decalitre
            ElseIf k = 6 Then
                VConver1.Text = hectolitre
            End If

            Dim q As Integer
            Randomize()
            q = Int(Rnd() * 6 + 1)

            Dim j As Integer
            Randomize()
            j = Int(Rnd() * 50)
            If q = 1 Then
                Conver1.Text = j.ToString + millilitre.ToString
            ElseIf q = 2 Then
                Conver1.Text = j.ToString + centilitre.ToString
            ElseIf q = 3 Then
                Conver1.Text = j.ToString + decilitre.ToString
            ElseIf q = 4 Then
                Conver1.Text = j.ToString + litre.ToString
            ElseIf q = 5 Then
                Conver1.Text = j.ToString + decalitre.ToString
            ElseIf q = 6 Then
                Conver1.Text = j.ToString + hectolitre.ToString
            End If

            ' The largest capacity gap is five steps, whose biggest product is 49 * 100000 =
            ' 4900000.
            If q - k = 1 Then
                TamponOk.Text = j * 10
            ElseIf q - k = 2 Then
                TamponOk.Text = j * 100
            ElseIf q - k = 3 Then
                TamponOk.Text = j * 1000
            ElseIf q - k = 4 Then
                TamponOk.Text = j * 10000
            ElseIf q - k = 5 Then
                TamponOk.Text = j * 100000
            ElseIf q - k = 0 Then
                TamponOk.Text = j * 1
            End If

            If q - k = -1 Then
                TamponOk.Text = j / 10
            ElseIf q - k = -2 Then
                TamponOk.Text = j / 100
            ElseIf q - k = -3 Then
                TamponOk.Text = j / 1000
            ElseIf q - k = -4 Then
                TamponOk.Text = j / 10000
            ElseIf q - k = -5 Then
                ' Example: q = 1 (ml), k = 6 (hl) and j = 0 give -5, and Format writes 0, so the
                ' expected answer is 0hl.
                TamponOk.Text = Format(j / 100000, "0.#######")
            ElseIf q - k = 0 Then
                TamponOk.Text = j / 1
            End If
            ' Feedback is cleared and the answer box reopened for the new question.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            Masquer1.Visible = False
            Timer1.Start()
            Chrono.Text = "180"
            TempsFini.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts the round down once per Timer1 interval and ends it at zero. The timer stops, the
    ''' missed image and the time-up text appear, the found feedback is hidden and the answer box is
    ''' disabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The text is converted to a number, decremented and written back as text. This relies on
        ' Chrono holding a whole number, which every question handler sets to 180.
        Chrono.Text -= 1
        ' At 0 the round is lost on time. BtnReponse_Click then reads the same 0 and only shows
        ' the solution without grading.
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
