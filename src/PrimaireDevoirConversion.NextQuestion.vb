' Generates a new metric conversion question each time BtnOperation is clicked, using the level
' chosen in NiveauFait: index 0 uses length units from mm to km, 1 uses mass units from mg to kg,
' and 2 uses volume units from ml to hl. For the chosen level it draws a random target unit, a
' random starting unit and a whole value from 0 to 49, and shows them in Nombre1 and Nombre2. It
' works out the expected converted value and writes it into the hidden Tampon1Ok label. It then
' draws random rows from ListView5 to ListView13 and ListView16 into shared question fields and
' builds the prompt in OperationFait from the ListView13 row. Finally it starts Timer1 with a time
' read from ListView4, locks the question and level controls, and opens the answer boxes; any
' other NiveauFait index, including -1 when nothing is selected, leaves the form unchanged.
Partial Public Class PrimaireDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each level block runs in the same order: start the timer, choose the units and value,
    ''' compute the answer, reuse counters to pick list rows, build the prompt, then reset the
    ''' controls. The three If blocks are independent and test distinct indexes, so at most one runs
    ''' per click.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        ' Unit numbers run from 1 (the milli unit) upward in steps of ten, so the difference
        ' between the start and target numbers is the power of ten that separates them.
        Dim uniteCible1, uniteDepart1, valeur1 As Integer
        Dim sMillimetre, sCentimetre, sDecimetre, sMetre, sDecametre, sHectometre, sKilometre As String
        Dim uniteCible2, uniteDepart2, valeur2 As Integer
        Dim sMilligramme, sCentigramme, sDecigramme, sGramme, sDecagramme, sHectogramme, sKilogramme As String
        Dim uniteCible3, uniteDepart3, valeur3 As Integer
        Dim sMillilitre, sCentilitre, sDecilitre, sLitre, sDecalitre, sHectolitre, sVide As String

        ' Length level, with seven units numbered 1 = mm through 7 = km.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The countdown start text is read from the third column of ListView4's first row.
            ' That list must therefore hold at least one row with three columns, or the indexing
            ' throws.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            sMillimetre = "mm"
            sCentimetre = "cm"
            sDecimetre = "dm"
            sMetre = "m"
            sDecametre = "dam"
            sHectometre = "hm"
            sKilometre = "km"
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(7 * Rnd) gives 0 to 6 and the +1 maps it to
            ' unit numbers 1 to 7; the + 0 changes nothing.
            uniteCible1 = CInt(Int(7 * (Rnd() + 0)) + 1)
            If uniteCible1 = 1 Then
                Nombre2.Text = sMillimetre
            ElseIf uniteCible1 = 2 Then
                Nombre2.Text = sCentimetre
            ElseIf uniteCible1 = 3 Then
                Nombre2.Text = sDecimetre
            ElseIf uniteCible1 = 4 Then
                Nombre2.Text = sMetre
            ElseIf uniteCible1 = 5 Then
                Nombre2.Text = sDecametre
            ElseIf uniteCible1 = 6 Then
                Nombre2.Text = sHectometre
            ElseIf uniteCible1 = 7 Then
                Nombre2.Text = sKilometre
            End If
            Randomize()
            ' The starting unit is drawn independently of the target, so the two can be the same
            ' unit, which gives a difference of 0.
            uniteDepart1 = CInt(Int(7 * (Rnd() + 0)) + 1)
            ' Int truncates 50 * Rnd, so the value ranges from 0 to 49 and can be zero.
            valeur1 = CInt(Int(50 * (Rnd() + 0)))
            ' Nombre1 shows the value joined directly to its unit symbol, for example "25cm".
            If uniteDepart1 = 1 Then
                Nombre1.Text = valeur1.ToString() + sMillimetre.ToString()
            ElseIf uniteDepart1 = 2 Then
                Nombre1.Text = valeur1.ToString() + sCentimetre.ToString()
            ElseIf uniteDepart1 = 3 Then
                Nombre1.Text = valeur1.ToString() + sDecimetre.ToString()
            ElseIf uniteDepart1 = 4 Then
                Nombre1.Text = valeur1.ToString() + sMetre.ToString()
            ElseIf uniteDepart1 = 5 Then
                Nombre1.Text = valeur1.ToString() + sDecametre.ToString()
            ElseIf uniteDepart1 = 6 Then
                Nombre1.Text = valeur1.ToString() + sHectometre.ToString()
            ElseIf uniteDepart1 = 7 Then
                Nombre1.Text = valeur1.ToString() + sKilometre.ToString()
            End If
            ' A positive difference means the start unit is larger, so the value is multiplied by
            ' 10 for each step. For example, start 7 (km), target 4 (m) and value 3 give 7 - 4 =
            ' 3, so the answer is 3 * 1000 = "3000". The largest product, 49 * 1000000 = 49000000,
            ' stays within the Integer range.
            If uniteDepart1 - uniteCible1 = 1 Then
                Tampon1Ok.Text = CStr(valeur1 * 10)
            ElseIf uniteDepart1 - uniteCible1 = 2 Then
                Tampon1Ok.Text = CStr(valeur1 * 100)
            ElseIf uniteDepart1 - uniteCible1 = 3 Then
                Tampon1Ok.Text = CStr(valeur1 * 1000)
            ElseIf uniteDepart1 - uniteCible1 = 4 Then
                Tampon1Ok.Text = CStr(valeur1 * 10000)
            ElseIf uniteDepart1 - uniteCible1 = 5 Then
                Tampon1Ok.Text = CStr(valeur1 * 100000)
            ElseIf uniteDepart1 - uniteCible1 = 6 Then
                Tampon1Ok.Text = CStr(valeur1 * 1000000)
            ElseIf uniteDepart1 - uniteCible1 = 0 Then
                Tampon1Ok.Text = CStr(valeur1 * 1)
            End If
            ' Negative differences divide instead, and / yields a Double. For example, start 2
            ' (cm), target 6 (hm) and value 25 give -4, so the answer is 25 / 10000 = 0.0025.
            ' Positive differences match no branch here and keep the text set above, and a
            ' difference of 0 is rewritten with the same number.
            If uniteDepart1 - uniteCible1 = -1 Then
                Tampon1Ok.Text = CStr(valeur1 / 10)
            ElseIf uniteDepart1 - uniteCible1 = -2 Then
                Tampon1Ok.Text = CStr(valeur1 / 100)
            ElseIf uniteDepart1 - uniteCible1 = -3 Then
                Tampon1Ok.Text = CStr(valeur1 / 1000)
            ElseIf uniteDepart1 - uniteCible1 = -4 Then
                Tampon1Ok.Text = CStr(valeur1 / 10000)
            ElseIf uniteDepart1 - uniteCible1 = -5 Then
                ' For the two smallest scales, Format with "0.#######" writes plain decimals with
                ' up to seven fractional digits. So 1 / 100000 becomes 0.00001 rather than the
                ' exponent notation CStr gives for a Double this small.
                Tampon1Ok.Text = Format(valeur1 / 100000, "0.#######")
            ElseIf uniteDepart1 - uniteCible1 = -6 Then
                Tampon1Ok.Text = Format(valeur1 / 1000000, "0.#######")
            ElseIf uniteDepart1 - uniteCible1 = 0 Then
                Tampon1Ok.Text = CStr(valeur1 / 1)
            End If
            ' The class-level counters are loaded with each list's item count. uniteCible1 and
            ' valeur1 are reused as the counters for ListView8 and ListView11; this works only
            ' because the answer and displayed texts were already produced from them above.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            uniteCible1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            valeur1 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            ' q and r take the count minus one, so their draws below range from 0 to count - 2.
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            ' Int(count * Rnd) gives a row index from 0 to count - 1. An empty list yields 0, and
            ' the Items(0) lookup below then throws, so every list indexed here needs at least one
            ' row.
            i = CInt(Int(i * (Rnd() + 0)))
            y = CInt(Int(y * (Rnd() + 0)))
            z = CInt(Int(z * (Rnd() + 0)))
            uniteCible1 = CInt(Int(uniteCible1 * (Rnd() + 0)))
            x = CInt(Int(x * (Rnd() + 0)))
            p = CInt(Int(p * (Rnd() + 0)))
            valeur1 = CInt(Int(valeur1 * (Rnd() + 0)))
            n = CInt(Int(n * (Rnd() + 0)))
            o = CInt(Int(o * (Rnd() + 0)))
            q = CInt(Int(q * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            u = CInt(Int(u * (Rnd() + 0)))
            ' The drawn rows replace the previous question's entries in the shared fields.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(uniteCible1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(valeur1)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' The prompt joins column 0 of the chosen ListView13 row, the value with its start
            ' unit, column 1, and the target unit, with no spaces added between them.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text
            ' Result images and texts from the previous question are hidden before the new one is
            ' shown.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            ' Disabling BtnOperation, BtnReponse and NiveauFait stops a new question or a level
            ' change while this question is open; only the two answer boxes accept input.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Chrono.Visible = True
            ' Tampon1Ok now holds the expected answer, so it is kept hidden, as are Tampon2Ok,
            ' TamponSolution and TamponGrand.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ' Clearing ReponseOk and both answer boxes removes any entry left from the previous
            ' question.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If

        ' Mass level, which follows the same steps as length with units numbered 1 = mg through 7
        ' = kg; only the symbols and the control reset differ.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            sMilligramme = "mg"
            sCentigramme = "cg"
            sDecigramme = "dg"
            sGramme = "g"
            sDecagramme = "dag"
            sHectogramme = "hg"
            sKilogramme = "kg"
            Randomize()
            ' The same draw as for length gives unit numbers 1 to 7, mapped here to mg through kg.
            uniteCible2 = CInt(Int(7 * (Rnd() + 0)) + 1)
            If uniteCible2 = 1 Then
                Nombre2.Text = sMilligramme
            ElseIf uniteCible2 = 2 Then
                Nombre2.Text = sCentigramme
            ElseIf uniteCible2 = 3 Then
                Nombre2.Text = sDecigramme
            ElseIf uniteCible2 = 4 Then
                Nombre2.Text = sGramme
            ElseIf uniteCible2 = 5 Then
                Nombre2.Text = sDecagramme
            ElseIf uniteCible2 = 6 Then
                Nombre2.Text = sHectogramme
            ElseIf uniteCible2 = 7 Then
                Nombre2.Text = sKilogramme
            End If
            Randomize()
            uniteDepart2 = CInt(Int(7 * (Rnd() + 0)) + 1)
            valeur2 = CInt(Int(50 * (Rnd() + 0)))
            If uniteDepart2 = 1 Then
                Nombre1.Text = valeur2.ToString() + sMilligramme.ToString()
            ElseIf uniteDepart2 = 2 Then
                Nombre1.Text = valeur2.ToString() + sCentigramme.ToString()
            ElseIf uniteDepart2 = 3 Then
                Nombre1.Text = valeur2.ToString() + sDecigramme.ToString()
            ElseIf uniteDepart2 = 4 Then
                Nombre1.Text = valeur2.ToString() + sGramme.ToString()
            ElseIf uniteDepart2 = 5 Then
                Nombre1.Text = valeur2.ToString() + sDecagramme.ToString()
            ElseIf uniteDepart2 = 6 Then
                Nombre1.Text = valeur2.ToString() + sHectogramme.ToString()
            ElseIf uniteDepart2 = 7 Then
                Nombre1.Text = valeur2.ToString() + sKilogramme.ToString()
            End If
            ' For example, start 5 (dag), target 1 (mg) and value 12 give a difference of 4, so
            ' the answer is 12 * 10000 = "120000".
            If uniteDepart2 - uniteCible2 = 1 Then
                Tampon1Ok.Text = CStr(valeur2 * 10)
            ElseIf uniteDepart2 - uniteCible2 = 2 Then
                Tampon1Ok.Text = CStr(valeur2 * 100)
            ElseIf uniteDepart2 - uniteCible2 = 3 Then
                Tampon1Ok.Text = CStr(valeur2 * 1000)
            ElseIf uniteDepart2 - uniteCible2 = 4 Then
                Tampon1Ok.Text = CStr(valeur2 * 10000)
            ElseIf uniteDepart2 - uniteCible2 = 5 Then
                Tampon1Ok.Text = CStr(valeur2 * 100000)
            ElseIf uniteDepart2 - uniteCible2 = 6 Then
                Tampon1Ok.Text = CStr(valeur2 * 1000000)
            ElseIf uniteDepart2 - uniteCible2 = 0 Then
                Tampon1Ok.Text = CStr(valeur2 * 1)
            End If
            ' For example, start 1 (mg), target 7 (kg) and value 40 give -6; the Format branch
            ' below then writes 40 / 1000000 as 0.00004.
            If uniteDepart2 - uniteCible2 = -1 Then
                Tampon1Ok.Text = CStr(valeur2 / 10)
            ElseIf uniteDepart2 - uniteCible2 = -2 Then
                Tampon1Ok.Text = CStr(valeur2 / 100)
            ElseIf uniteDepart2 - uniteCible2 = -3 Then
                Tampon1Ok.Text = CStr(valeur2 / 1000)
            ElseIf uniteDepart2 - uniteCible2 = -4 Then
                Tampon1Ok.Text = CStr(valeur2 / 10000)
            ElseIf uniteDepart2 - uniteCible2 = -5 Then
                Tampon1Ok.Text = Format(valeur2 / 100000, "0.#######")
            ElseIf uniteDepart2 - uniteCible2 = -6 Then
                Tampon1Ok.Text = Format(valeur2 / 1000000, "0.#######")
            ElseIf uniteDepart2 - uniteCible2 = 0 Then
                Tampon1Ok.Text = CStr(valeur2 / 1)
            End If
            ' As in the length block, uniteCible2 and valeur2 become list counters only after the
            ' answer text is fixed.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            uniteCible2 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            valeur2 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            ' Each index is drawn in the range 0 to count - 1, so any empty list among these makes
            ' the lookups below throw.
            i = CInt(Int(i * (Rnd() + 0)))
            y = CInt(Int(y * (Rnd() + 0)))
            z = CInt(Int(z * (Rnd() + 0)))
            uniteCible2 = CInt(Int(uniteCible2 * (Rnd() + 0)))
            x = CInt(Int(x * (Rnd() + 0)))
            p = CInt(Int(p * (Rnd() + 0)))
            valeur2 = CInt(Int(valeur2 * (Rnd() + 0)))
            n = CInt(Int(n * (Rnd() + 0)))
            o = CInt(Int(o * (Rnd() + 0)))
            q = CInt(Int(q * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            u = CInt(Int(u * (Rnd() + 0)))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(uniteCible2)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(valeur2)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' The prompt is built in the same way as for length, here with mass units.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text
            ' Unlike the length reset, this one leaves the Tampon labels untouched and also clears
            ' Reponse2Ok.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            Reponse2.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' Volume level, which uses six units (ml to hl), so unit numbers run from 1 to 6 and
        ' differences range from -5 to 5. The ±6 branches of the other levels do not occur here.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            sMillilitre = "ml"
            sCentilitre = "cl"
            sDecilitre = "dl"
            sLitre = "l"
            sDecalitre = "dal"
            sHectolitre = "hl"
            sVide = ""
            Randomize()
            ' Int(6 * Rnd) + 1 gives 1 to 6, so the six volume symbols are the only ones that can
            ' be drawn.
            uniteCible3 = CInt(Int(6 * (Rnd() + 0)) + 1)
            If uniteCible3 = 1 Then
                Nombre2.Text = sMillilitre
            ElseIf uniteCible3 = 2 Then
                Nombre2.Text = sCentilitre
            ElseIf uniteCible3 = 3 Then
                Nombre2.Text = sDecilitre
            ElseIf uniteCible3 = 4 Then
                Nombre2.Text = sLitre
            ElseIf uniteCible3 = 5 Then
                Nombre2.Text = sDecalitre
            ElseIf uniteCible3 = 6 Then
                Nombre2.Text = sHectolitre
            End If
            Randomize()
            ' The start unit uses the same 1 to 6 range, so every start and target pair maps to
            ' one of the branches below.
            uniteDepart3 = CInt(Int(6 * (Rnd() + 0)) + 1)
            valeur3 = CInt(Int(50 * (Rnd() + 0)))
            If uniteDepart3 = 1 Then
                Nombre1.Text = valeur3.ToString() + sMillilitre.ToString()
            ElseIf uniteDepart3 = 2 Then
                Nombre1.Text = valeur3.ToString() + sCentilitre.ToString()
            ElseIf uniteDepart3 = 3 Then
                Nombre1.Text = valeur3.ToString() + sDecilitre.ToString()
            ElseIf uniteDepart3 = 4 Then
                Nombre1.Text = valeur3.ToString() + sLitre.ToString()
            ElseIf uniteDepart3 = 5 Then
                Nombre1.Text = valeur3.ToString() + sDecalitre.ToString()
            ElseIf uniteDepart3 = 6 Then
                Nombre1.Text = valeur3.ToString() + sHectolitre.ToString()
            End If
            ' For example, start 6 (hl), target 1 (ml) and value 7 give 5, so the answer is 7 *
            ' 100000 = "700000".
            If uniteDepart3 - uniteCible3 = 1 Then
                Tampon1Ok.Text = CStr(valeur3 * 10)
            ElseIf uniteDepart3 - uniteCible3 = 2 Then
                Tampon1Ok.Text = CStr(valeur3 * 100)
            ElseIf uniteDepart3 - uniteCible3 = 3 Then
                Tampon1Ok.Text = CStr(valeur3 * 1000)
            ElseIf uniteDepart3 - uniteCible3 = 4 Then
                Tampon1Ok.Text = CStr(valeur3 * 10000)
            ElseIf uniteDepart3 - uniteCible3 = 5 Then
                Tampon1Ok.Text = CStr(valeur3 * 100000)
            ElseIf uniteDepart3 - uniteCible3 = 0 Then
                Tampon1Ok.Text = CStr(valeur3 * 1)
            End If
            ' For example, start 1 (ml), target 6 (hl) and value 3 give -5; the Format branch
            ' writes 3 / 100000 as 0.00003.
            If uniteDepart3 - uniteCible3 = -1 Then
                Tampon1Ok.Text = CStr(valeur3 / 10)
            ElseIf uniteDepart3 - uniteCible3 = -2 Then
                Tampon1Ok.Text = CStr(valeur3 / 100)
            ElseIf uniteDepart3 - uniteCible3 = -3 Then
                Tampon1Ok.Text = CStr(valeur3 / 1000)
            ElseIf uniteDepart3 - uniteCible3 = -4 Then
                Tampon1Ok.Text = CStr(valeur3 / 10000)
            ElseIf uniteDepart3 - uniteCible3 = -5 Then
                Tampon1Ok.Text = Format(valeur3 / 100000, "0.#######")
            ElseIf uniteDepart3 - uniteCible3 = 0 Then
                Tampon1Ok.Text = CStr(valeur3 / 1)
            End If
            ' uniteCible3 and valeur3 are reused as list counters after the answer has been
            ' stored, as in the other levels.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            uniteCible3 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            valeur3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = CInt(Int(i * (Rnd() + 0)))
            y = CInt(Int(y * (Rnd() + 0)))
            z = CInt(Int(z * (Rnd() + 0)))
            uniteCible3 = CInt(Int(uniteCible3 * (Rnd() + 0)))
            x = CInt(Int(x * (Rnd() + 0)))
            p = CInt(Int(p * (Rnd() + 0)))
            valeur3 = CInt(Int(valeur3 * (Rnd() + 0)))
            n = CInt(Int(n * (Rnd() + 0)))
            o = CInt(Int(o * (Rnd() + 0)))
            q = CInt(Int(q * (Rnd() + 0)))
            r = CInt(Int(r * (Rnd() + 0)))
            u = CInt(Int(u * (Rnd() + 0)))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(uniteCible3)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(valeur3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' The prompt is built in the same way as for the other levels, here with volume units.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' Reponse2 is hidden for volume questions, whereas the length and mass levels make it
            ' visible.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class
