' Runs a timed unit-conversion quiz on a Windows form: one click picks a random quantity and
' target unit, computes the expected answer and shows the question. NiveauFait chooses the
' quantity: lengths (mm to km), masses (mg to kg) or capacities (ml to hl). The expected answer is
' stored as text in the hidden Tampon1Ok label. The click also draws one random row from each of
' several ListViews into class-level fields, and builds the prompt from a ListView13 template. It
' then locks the question and level controls and opens the answer boxes.
Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the three separate If blocks is chosen by NiveauFait.SelectedIndex, so at most one
    ''' runs per click, and with no level selected (-1) the click does nothing. Every block follows
    ''' the same order: start the timer, pick units and value, compute the answer, pick the list
    ''' rows, build the prompt, reset the controls.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        If NiveauFait.SelectedIndex = 0 Then
            ' The countdown text comes from the first row, third column of ListView4, so that list
            ' must hold at least one row with three columns or this line throws.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim Mm, Cm, Dm, Metre, Dam, Hm, Km As String

            Mm = "mm"
            Cm = "cm"
            Dm = "dm"
            Metre = "m"
            Dam = "dam"
            Hm = "hm"
            Km = "km"

            Dim A, n1, n2 As Integer

            Randomize()
            ' Int(7 * Rnd) gives 0 to 6, so A is 1 to 7. It indexes a ladder where each step is a
            ' factor of ten: 1 = mm, 4 = m, 7 = km.
            A = CInt(Int(7 * (Rnd() + 0)) + 1)
            If A = 1 Then
                Nombre2.Text = Mm
            ElseIf A = 2 Then
                Nombre2.Text = Cm
            ElseIf A = 3 Then
                Nombre2.Text = Dm
            ElseIf A = 4 Then
                Nombre2.Text = Metre
            ElseIf A = 5 Then
                Nombre2.Text = Dam
            ElseIf A = 6 Then
                Nombre2.Text = Hm
            ElseIf A = 7 Then
                Nombre2.Text = Km
            End If


            Randomize()

            ' n1 picks the source unit on the same 1 to 7 ladder. n2 is the value, from 0 to 49,
            ' so a question asking to convert 0 is possible.
            n1 = CInt(Int(7 * (Rnd() + 0)) + 1)
            n2 = CInt(Int(50 * (Rnd() + 0)))

            If n1 = 1 Then
                ' The value and unit are joined with no space, for example 23 and "dam" give
                ' "23dam".
                Nombre1.Text = n2.ToString + Mm.ToString
            ElseIf n1 = 2 Then
                Nombre1.Text = n2.ToString + Cm.ToString
            ElseIf n1 = 3 Then
                Nombre1.Text = n2.ToString + Dm.ToString
            ElseIf n1 = 4 Then
                Nombre1.Text = n2.ToString + Metre.ToString
            ElseIf n1 = 5 Then
                Nombre1.Text = n2.ToString + Dam.ToString
            ElseIf n1 = 6 Then
                Nombre1.Text = n2.ToString + Hm.ToString
            ElseIf n1 = 7 Then
                Nombre1.Text = n2.ToString + Km.ToString
            End If


            ' A positive difference means the source unit is larger, so the value is multiplied by
            ' ten to the power of the difference. Example: 3 km to m is 7 - 4 = 3, giving 3 * 1000
            ' = 3000. The largest case, 49 * 1000000, still fits in an Integer, and the result is
            ' turned into text implicitly.
            If n1 - A = +1 Then
                Tampon1Ok.Text = n2 * 10
            ElseIf n1 - A = 2 Then
                Tampon1Ok.Text = n2 * 100
            ElseIf n1 - A = 3 Then
                Tampon1Ok.Text = n2 * 1000
            ElseIf n1 - A = 4 Then
                Tampon1Ok.Text = n2 * 10000
            ElseIf n1 - A = 5 Then
                Tampon1Ok.Text = n2 * 100000
            ElseIf n1 - A = 6 Then
                Tampon1Ok.Text = n2 * 1000000
            ElseIf n1 - A = 0 Then
                ' The zero case is also written by the second chain as n2 / 1. That Double is a
                ' whole number, so the text ends up the same, for example "12".
                Tampon1Ok.Text = n2 * 1
            End If
            ' A negative difference divides instead, and VB's / always returns a Double. For
            ' example, 7 cm to m is 7 / 100 = 0.07. The text is converted with the current
            ' culture, so the decimal separator follows the machine settings. The two largest
            ' steps are formatted so that 5 / 100000 is written 0.00005, not in exponent form.
            If n1 - A = -1 Then
                Tampon1Ok.Text = n2 / 10
            ElseIf n1 - A = -2 Then
                Tampon1Ok.Text = n2 / 100
            ElseIf n1 - A = -3 Then
                Tampon1Ok.Text = n2 / 1000
            ElseIf n1 - A = -4 Then
                Tampon1Ok.Text = n2 / 10000
            ElseIf n1 - A = -5 Then
                Tampon1Ok.Text = (n2 / 100000).ToString("0.######")
            ElseIf n1 - A = -6 Then
                ' This case is reached only for mm to km. For example, 5 mm becomes 0.000005, and
                ' the six # places keep every digit.
                Tampon1Ok.Text = (n2 / 1000000).ToString("0.######")
            ElseIf n1 - A = 0 Then
                Tampon1Ok.Text = n2 / 1
            End If

            ' A and n2 are reused here as list sizes. This is harmless only because Nombre1,
            ' Nombre2 and Tampon1Ok already hold the text built from them.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            A = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            n2 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            ' q and r start from Count - 1, so after the scaling below they range from 0 to Count
            ' - 2. Neither is used to read an item in this method.
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            ' Rnd returns a value from 0 up to but not including 1. Int of Count * Rnd therefore
            ' yields 0 to Count - 1 for each index read below, and always 0 when a list holds one
            ' item. An empty list gives 0 here, and the Items lookup below then throws.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            A = Int(A * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            n2 = Int(n2 * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' Each field receives one randomly chosen row, and the row is drawn independently in
            ' every list.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(A)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(n2)
            QuestionDivisionN3 = ListView12.Items(n)
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' The prompt is the template's first column, then Nombre1, then its second column,
            ' then Nombre2, for example the first column + "23dam" + the second column + "m".
            OperationFait.Text = PrimaryQuestionChamp.SubItems(0).Text + Nombre1.Text + PrimaryQuestionChamp.SubItems(1).Text + Nombre2.Text

            ' Feedback from the previous round is hidden. The question button, the answer button
            ' and the level list are locked, so the level and answer cannot change while this
            ' question is open; nothing in this method re-enables them.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Chrono.Visible = True
            ' The answer labels are hidden so the expected answer in Tampon1Ok is not visible
            ' while the player types.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
        End If

        ' The mass level mirrors the length level on a gram ladder (1 = mg, 4 = g, 7 = kg), with
        ' Total taking the role of A.
        If NiveauFait.SelectedIndex = 1 Then


            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Dim Mg, Cg, Dg, G, Dag, Hg, Kg As String

            Mg = "mg"
            Cg = "cg"
            Dg = "dg"
            G = "g"
            Dag = "dag"
            Hg = "hg"
            Kg = "kg"

            Dim n1, n2, Total As Integer

            Randomize()
            ' Total is 1 to 7 and selects the target unit.
            Total = CInt(Int(7 * (Rnd() + 0)) + 1)
            If Total = 1 Then
                Nombre2.Text = Mg
            ElseIf Total = 2 Then
                Nombre2.Text = Cg
            ElseIf Total = 3 Then
                Nombre2.Text = Dg
            ElseIf Total = 4 Then
                Nombre2.Text = G
            ElseIf Total = 5 Then
                Nombre2.Text = Dag
            ElseIf Total = 6 Then
                Nombre2.Text = Hg
            ElseIf Total = 7 Then
                Nombre2.Text = Kg
            End If
            Randomize()
            n1 = CInt(Int(7 * (Rnd() + 0)) + 1)
            n2 = CInt(Int(50 * (Rnd() + 0)))

            If n1 = 1 Then
                Nombre1.Text = n2.ToString + Mg.ToString
            ElseIf n1 = 2 Then
                Nombre1.Text = n2.ToString + Cg.ToString
            ElseIf n1 = 3 Then
                Nombre1.Text = n2.ToString + Dg.ToString
            ElseIf n1 = 4 Then
                Nombre1.Text = n2.ToString + G.ToString
            ElseIf n1 = 5 Then
                Nombre1.Text = n2.ToString + Dag.ToString
            ElseIf n1 = 6 Then
                Nombre1.Text = n2.ToString + Hg.ToString
            ElseIf n1 = 7 Then
                Nombre1.Text = n2.ToString + Kg.ToString
            End If


            ' The factor table is the same as for lengths. Example: 5 kg to g is 7 - 4 = 3, giving
            ' 5000.
            If n1 - Total = +1 Then
                Tampon1Ok.Text = n2 * 10
            ElseIf n1 - Total = 2 Then
                Tampon1Ok.Text = n2 * 100
            ElseIf n1 - Total = 3 Then
                Tampon1Ok.Text = n2 * 1000
            ElseIf n1 - Total = 4 Then
                Tampon1Ok.Text = n2 * 10000
            ElseIf n1 - Total = 5 Then
                Tampon1Ok.Text = n2 * 100000
            ElseIf n1 - Total = 6 Then
                Tampon1Ok.Text = n2 * 1000000
            ElseIf n1 - Total = 0 Then
                Tampon1Ok.Text = n2 * 1
            End If
            ' Example: 8 g to kg is 4 - 7 = -3, giving 8 / 1000 = 0.008.
            If n1 - Total = -1 Then
                Tampon1Ok.Text = n2 / 10
            ElseIf n1 - Total = -2 Then
                Tampon1Ok.Text = n2 / 100
            ElseIf n1 - Total = -3 Then
                Tampon1Ok.Text = n2 / 1000
            ElseIf n1 - Total = -4 Then
                Tampon1Ok.Text = n2 / 10000
            ElseIf n1 - Total = -5 Then
                Tampon1Ok.Text = (n2 / 100000).ToString("0.######")
            ElseIf n1 - Total = -6 Then
                Tampon1Ok.Text = (n2 / 1000000).ToString("0.######")
            ElseIf n1 - Total = 0 Then
                Tampon1Ok.Text = n2 / 1
            End If

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' Total is reused as a list size, just as A is in the length block, after its unit
            ' choice has already been turned into text.
            Total = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            n2 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            Total = Int(Total * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            n2 = Int(n2 * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(Total)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(n2)
            QuestionDivisionN3 = ListView12.Items(n)
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            OperationFait.Text = PrimaryQuestionChamp.SubItems(0).Text + Nombre1.Text + PrimaryQuestionChamp.SubItems(1).Text + Nombre2.Text

            ' Unlike the length block, this reset leaves the Tampon labels' visibility alone and
            ' also clears Reponse2Ok.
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
        ' The capacity ladder has only six units, 1 = ml up to 6 = hl, so unit numbers range from
        ' 1 to 6 and differences from -5 to 5. That is why neither chain has a 6 or -6 case.
        If NiveauFait.SelectedIndex = 2 Then


            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Dim Ml, Cl, Dl, L, Dal, Hl As String
            Dim paslinge As String

            Ml = "ml"
            Cl = "cl"
            Dl = "dl"
            L = "l"
            Dal = "dal"
            Hl = "hl"
            paslinge = ""

            Dim A, n1, n2 As Integer

            Randomize()
            ' Int(6 * Rnd) gives 0 to 5, so A is 1 to 6.
            A = CInt(Int(6 * (Rnd() + 0)) + 1)
            If A = 1 Then
                Nombre2.Text = Ml
            ElseIf A = 2 Then
                Nombre2.Text = Cl
            ElseIf A = 3 Then
                Nombre2.Text = Dl
            ElseIf A = 4 Then
                Nombre2.Text = L
            ElseIf A = 5 Then
                Nombre2.Text = Dal
            ElseIf A = 6 Then
                Nombre2.Text = Hl
            End If


            Randomize()

            n1 = CInt(Int(6 * (Rnd() + 0)) + 1)
            n2 = CInt(Int(50 * (Rnd() + 0)))

            If n1 = 1 Then
                Nombre1.Text = n2.ToString + Ml.ToString
            ElseIf n1 = 2 Then
                Nombre1.Text = n2.ToString + Cl.ToString
            ElseIf n1 = 3 Then
                Nombre1.Text = n2.ToString + Dl.ToString
            ElseIf n1 = 4 Then
                Nombre1.Text = n2.ToString + L.ToString
            ElseIf n1 = 5 Then
                Nombre1.Text = n2.ToString + Dal.ToString
            ElseIf n1 = 6 Then
                Nombre1.Text = n2.ToString + Hl.ToString
            End If


            ' Example: 4 hl to l is 6 - 4 = 2, giving 400. The largest product, 49 * 100000, fits
            ' in an Integer.
            If n1 - A = +1 Then
                Tampon1Ok.Text = n2 * 10
            ElseIf n1 - A = 2 Then
                Tampon1Ok.Text = n2 * 100
            ElseIf n1 - A = 3 Then
                Tampon1Ok.Text = n2 * 1000
            ElseIf n1 - A = 4 Then
                Tampon1Ok.Text = n2 * 10000
            ElseIf n1 - A = 5 Then
                Tampon1Ok.Text = n2 * 100000
            ElseIf n1 - A = 0 Then
                Tampon1Ok.Text = n2 * 1
            End If
            ' Example: 12 ml to dl is 1 - 3 = -2, giving 12 / 100 = 0.12.
            If n1 - A = -1 Then
                Tampon1Ok.Text = n2 / 10
            ElseIf n1 - A = -2 Then
                Tampon1Ok.Text = n2 / 100
            ElseIf n1 - A = -3 Then
                Tampon1Ok.Text = n2 / 1000
            ElseIf n1 - A = -4 Then
                Tampon1Ok.Text = n2 / 10000
            ElseIf n1 - A = -5 Then
                ' This case is reached only for ml to hl. For example, 49 ml gives 0.00049.
                Tampon1Ok.Text = (n2 / 100000).ToString("0.######")
            ElseIf n1 - A = 0 Then
                Tampon1Ok.Text = n2 / 1
            End If


            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' A is overwritten as a list size here too, after the answer text has been fixed.
            A = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            n2 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            A = Int(A * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            n2 = Int(n2 * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(A)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(n2)
            QuestionDivisionN3 = ListView12.Items(n)
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' The prompt is built exactly as in the other two levels, using the same ListView13
            ' row layout.
            OperationFait.Text = PrimaryQuestionChamp.SubItems(0).Text + Nombre1.Text + PrimaryQuestionChamp.SubItems(1).Text + Nombre2.Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' This is the only level that hides Reponse2, even though the box is still enabled and
            ' cleared below.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Reponse2Ok is cleared here as in the mass level, while the length level leaves it
            ' untouched.
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class
