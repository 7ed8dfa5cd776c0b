' Builds metric unit-conversion questions on a Windows Forms form and resets its answer controls
' each time a level is picked in the NiveauFait combo box. The handler draws a target unit and a
' source unit from a ladder of seven units (six for capacity) and draws a whole number from 0 to
' 49. It shows the quantity in Nombre1 and the target unit in Nombre2, and stores the expected
' converted value as text in Tampon1Ok. It then picks one random item from each of several list
' views and builds the question text in OperationFait from the chosen ListView13 item. Finally it
' starts Timer1 with a starting time read from ListView4 and disables the level combo box.
Partial Public Class PrimaryDevoirConversion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Displays the quantity to convert, with the number and the source unit run together, for
    ''' example "25km".
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Displays only the target unit, with no number.
    ''' </summary>
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Its SelectedIndex chooses the level: 0 length, 1 mass, 2 capacity.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the full question text, built from a ListView13 item and the two values.
    ''' </summary>
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Second answer box, which is shown and enabled for length and mass but hidden for capacity.
    ''' </summary>
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the expected converted number as text each time a question is built.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' In this handler, i, y, z, x, p, n, o, u, q and r first take list item counts and then random
    ''' indices into those lists; they keep their last values after the handler returns.
    ''' </summary>
    Private i, y, z, p, q, k, m, n, o, x, r, u As Integer

    ''' <summary>
    ''' Builds a new conversion question for the chosen level (0 length, 1 mass, 2 capacity) and
    ''' resets the answer area. Each level block repeats the same steps with its own unit list.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        ' Each level has its own If rather than ElseIf, so with no selection (SelectedIndex -1)
        ' none of the blocks runs and the form is left as it was.
        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 is a Windows Forms timer whose Tick runs on the UI thread, so no tick can run
            ' before Chrono gets its starting value on the next line.
            Timer1.Start()
            ' The starting time comes from the third column of ListView4's first item, so an empty
            ' ListView4 throws here.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' The units run from smallest to largest and each is ten times the one before, so the
            ' gap between two unit numbers is the power of ten between them.
            Dim unit1, unit2, unit3, unit4, unit5, unit6, unit7 As String
            unit1 = "mm"
            unit2 = "cm"
            unit3 = "dm"
            unit4 = "m"
            unit5 = "dam"
            unit6 = "hm"
            unit7 = "km"
            ' Randomize reseeds Rnd from the system timer, and Rnd returns a value in [0, 1), so
            ' Int(7 * Rnd()) + 1 gives 1 to 7.
            Randomize()
            Dim random1 As Integer = Int(7 * (Rnd() + 0)) + 1
            ' random1 is the target unit, and only its name goes into Nombre2.
            If random1 = 1 Then
                Nombre2.Text = unit1
            ElseIf random1 = 2 Then
                Nombre2.Text = unit2
            ElseIf random1 = 3 Then
                Nombre2.Text = unit3
            ElseIf random1 = 4 Then
                Nombre2.Text = unit4
            ElseIf random1 = 5 Then
                Nombre2.Text = unit5
            ElseIf random1 = 6 Then
                Nombre2.Text = unit6
            ElseIf random1 = 7 Then
                Nombre2.Text = unit7
            End If
            Randomize()
            Dim random2 As Integer = Int(7 * (Rnd() + 0)) + 1
            ' The quantity is a whole number from 0 to 49, so 0 can be drawn and then gives an
            ' answer of 0 for every unit pair.
            Dim random2bis As Integer = Int(50 * (Rnd() + 0))

            ' random2 is the source unit, and Nombre1 shows the number followed by that unit with
            ' no space between them.
            If random2 = 1 Then
                Nombre1.Text = random2bis.ToString + unit1.ToString
            ElseIf random2 = 2 Then
                Nombre1.Text = random2bis.ToString + unit2.ToString
            ElseIf random2 = 3 Then
                Nombre1.Text = random2bis.ToString + unit3.ToString
            ElseIf random2 = 4 Then
                Nombre1.Text = random2bis.ToString + unit4.ToString
            ElseIf random2 = 5 Then
                Nombre1.Text = random2bis.ToString + unit5.ToString
            ElseIf random2 = 6 Then
                Nombre1.Text = random2bis.ToString + unit6.ToString
            ElseIf random2 = 7 Then
                Nombre1.Text = random2bis.ToString + unit7.ToString
            End If

            ' Going from a larger unit to a smaller one multiplies by 10 to the power random2 -
            ' random1. For example, 25 km to m gives 7 - 4 = 3, so Tampon1Ok gets 25 * 1000 =
            ' 25000. The largest product, 49 * 1000000, fits in an Integer, and the number becomes
            ' text when it is assigned.
            If random2 - random1 = 1 Then
                Tampon1Ok.Text = random2bis * 10
            ElseIf random2 - random1 = 2 Then
                Tampon1Ok.Text = random2bis * 100
            ElseIf random2 - random1 = 3 Then
                Tampon1Ok.Text = random2bis * 1000
            ElseIf random2 - random1 = 4 Then
                Tampon1Ok.Text = random2bis * 10000
            ElseIf random2 - random1 = 5 Then
                Tampon1Ok.Text = random2bis * 100000
            ElseIf random2 - random1 = 6 Then
                Tampon1Ok.Text = random2bis * 1000000
            ElseIf random2 - random1 = 0 Then
                Tampon1Ok.Text = random2bis * 1
            End If

            ' Negative gaps divide instead and give a Double. For example, 25 mm to m gives 1 - 4
            ' = -3, so the answer is 25 / 1000 = 0.025. Equal units hit the 0 case in both chains,
            ' and both write the same text.
            If random2 - random1 = -1 Then
                Tampon1Ok.Text = random2bis / 10
            ElseIf random2 - random1 = -2 Then
                Tampon1Ok.Text = random2bis / 100
            ElseIf random2 - random1 = -3 Then
                Tampon1Ok.Text = random2bis / 1000
            ElseIf random2 - random1 = -4 Then
                Tampon1Ok.Text = random2bis / 10000
            ElseIf random2 - random1 = -5 Then
                ' From 10^5 on, quotients such as 1 / 100000 would become exponent text like 1E-05
                ' under default formatting. The "0.######" format keeps plain decimals with up to
                ' six places, for example 0.000049 for 49 / 1000000, using the current culture's
                ' decimal separator.
                Tampon1Ok.Text = (random2bis / 100000).ToString("0.######")
            ElseIf random2 - random1 = -6 Then
                Tampon1Ok.Text = (random2bis / 1000000).ToString("0.######")
            ElseIf random2 - random1 = 0 Then
                Tampon1Ok.Text = random2bis / 1
            End If

            ' Every list read below needs at least one item. With an empty list the count is 0,
            ' Int(0 * Rnd()) is 0, and Items(0) throws.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' random1 and random2bis are reused here as a list count and then an index. This works
            ' only because Nombre1, Nombre2 and Tampon1Ok are already filled above, so these lines
            ' must stay after the answer is computed.
            random1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            random2bis = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            ' Unlike the other counts, q and r take Count - 1, so for lists of two or more items
            ' their draws below lie between 0 and Count - 2.
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            ' Int(c * Rnd()) lies between 0 and c - 1 for c = Count. A single-item list always
            ' gives 0.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            random1 = Int(random1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            random2bis = Int(random2bis * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            ' Each chosen item is stored in a variable outside this method, replacing whatever the
            ' previous question had drawn.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(random1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(random2bis)
            QuestionDivisionN3 = ListView12.Items(n)
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            ' The question text is the first sub-item's text, then the quantity, then the second
            ' sub-item's text, then the target unit. The ListView13 item therefore supplies the
            ' words around the two values and must have at least two sub-items.
            OperationFait.Text = PrimaryQuestionChamp.SubItems(0).Text + Nombre1.Text + PrimaryQuestionChamp.SubItems(1).Text + Nombre2.Text
            ' Marks from the previous question (images, result labels and the time-up label) are
            ' hidden before the new question is answered.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Unlike the other two levels, the length block also shows Nombre2 and hides the four
            ' answer buffers, and it leaves the visibility of the two buttons as it was.
            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False
            ' Both buttons start disabled for the new question, while the answer boxes are enabled
            ' and then cleared below.
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling NiveauFait keeps the user from picking another level, which would rebuild
            ' the question and restart the timer.
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Reponse2.Enabled = True
            ' These lines clear the typed answers and the displayed correct answers. Tampon1Ok is
            ' not cleared because it already holds the new expected value.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If


        ' Mass level. This is the same process as the length level but with gram units. It also
        ' makes both buttons visible again.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ' Randomize runs twice before the first draw here, and the later call reseeds again
            ' from the timer.
            Randomize()
            Dim unit1, unit2, unit3, unit4, unit5, unit6, unit7 As String
            unit1 = "mg"
            unit2 = "cg"
            unit3 = "dg"
            unit4 = "g"
            unit5 = "dag"
            unit6 = "hg"
            unit7 = "kg"
            Randomize()
            ' As for length, both unit draws give 1 to 7, from mg up to kg.
            Dim random1 As Integer = Int(7 * (Rnd() + 0)) + 1
            If random1 = 1 Then
                Nombre2.Text = unit1
            ElseIf random1 = 2 Then
                Nombre2.Text = unit2
            ElseIf random1 = 3 Then
                Nombre2.Text = unit3
            ElseIf random1 = 4 Then
                Nombre2.Text = unit4
            ElseIf random1 = 5 Then
                Nombre2.Text = unit5
            ElseIf random1 = 6 Then
                Nombre2.Text = unit6
            ElseIf random1 = 7 Then
                Nombre2.Text = unit7
            End If
            Randomize()
            Dim random2 As Integer = Int(7 * (Rnd() + 0)) + 1
            Dim random2bis As Integer = Int(50 * (Rnd() + 0))

            If random2 = 1 Then
                Nombre1.Text = random2bis.ToString + unit1.ToString
            ElseIf random2 = 2 Then
                Nombre1.Text = random2bis.ToString + unit2.ToString
            ElseIf random2 = 3 Then
                Nombre1.Text = random2bis.ToString + unit3.ToString
            ElseIf random2 = 4 Then
                Nombre1.Text = random2bis.ToString + unit4.ToString
            ElseIf random2 = 5 Then
                Nombre1.Text = random2bis.ToString + unit5.ToString
            ElseIf random2 = 6 Then
                Nombre1.Text = random2bis.ToString + unit6.ToString
            ElseIf random2 = 7 Then
                Nombre1.Text = random2bis.ToString + unit7.ToString
            End If

            ' The scaling is the same as for length. For 3 kg to dg, 7 - 3 = 4 gives 3 * 10000 =
            ' 30000. For 30 mg to g, 1 - 4 = -3 gives 30 / 1000 = 0.03.
            If random2 - random1 = 1 Then
                Tampon1Ok.Text = random2bis * 10
            ElseIf random2 - random1 = 2 Then
                Tampon1Ok.Text = random2bis * 100
            ElseIf random2 - random1 = 3 Then
                Tampon1Ok.Text = random2bis * 1000
            ElseIf random2 - random1 = 4 Then
                Tampon1Ok.Text = random2bis * 10000
            ElseIf random2 - random1 = 5 Then
                Tampon1Ok.Text = random2bis * 100000
            ElseIf random2 - random1 = 6 Then
                Tampon1Ok.Text = random2bis * 1000000
            ElseIf random2 - random1 = 0 Then
                Tampon1Ok.Text = random2bis * 1
            End If

            If random2 - random1 = -1 Then
                Tampon1Ok.Text = random2bis / 10
            ElseIf random2 - random1 = -2 Then
                Tampon1Ok.Text = random2bis / 100
            ElseIf random2 - random1 = -3 Then
                Tampon1Ok.Text = random2bis / 1000
            ElseIf random2 - random1 = -4 Then
                Tampon1Ok.Text = random2bis / 10000
            ElseIf random2 - random1 = -5 Then
                Tampon1Ok.Text = (random2bis / 100000).ToString("0.######")
            ElseIf random2 - random1 = -6 Then
                Tampon1Ok.Text = (random2bis / 1000000).ToString("0.######")
            ElseIf random2 - random1 = 0 Then
                Tampon1Ok.Text = random2bis / 1
            End If

            ' As in the length block, the list counts and draws reuse random1 and random2bis only
            ' after the answer has been set.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            random1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            random2bis = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            random1 = Int(random1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            random2bis = Int(random2bis * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(random1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(random2bis)
            QuestionDivisionN3 = ListView12.Items(n)
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            OperationFait.Text = PrimaryQuestionChamp.SubItems(0).Text + Nombre1.Text + PrimaryQuestionChamp.SubItems(1).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Mass shows and enables Reponse2 the same way length does.
            Reponse2.Visible = True
            Reponse2.Enabled = True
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

        ' Capacity level with six units from ml to hl, so both draws use 6 instead of 7 and the
        ' gaps run from -5 to 5.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            Dim unit1, unit2, unit3, unit4, unit5, unit6, unit7 As String
            unit1 = "ml"
            unit2 = "cl"
            unit3 = "dl"
            unit4 = "l"
            unit5 = "dal"
            unit6 = "hl"
            ' unit7 is never selected, because neither draw goes above 6 and neither chain has a
            ' seventh case.
            unit7 = ""
            Randomize()
            ' Int(6 * Rnd()) + 1 gives 1 to 6.
            Dim random1 As Integer = Int(6 * (Rnd() + 0)) + 1
            If random1 = 1 Then
                Nombre2.Text = unit1
            ElseIf random1 = 2 Then
                Nombre2.Text = unit2
            ElseIf random1 = 3 Then
                Nombre2.Text = unit3
            ElseIf random1 = 4 Then
                Nombre2.Text = unit4
            ElseIf random1 = 5 Then
                Nombre2.Text = unit5
            ElseIf random1 = 6 Then
                Nombre2.Text = unit6
            End If
            Randomize()
            Dim random2 As Integer = Int(6 * (Rnd() + 0)) + 1
            Dim random2bis As Integer = Int(50 * (Rnd() + 0))

            If random2 = 1 Then
                Nombre1.Text = random2bis.ToString + unit1.ToString
            ElseIf random2 = 2 Then
                Nombre1.Text = random2bis.ToString + unit2.ToString
            ElseIf random2 = 3 Then
                Nombre1.Text = random2bis.ToString + unit3.ToString
            ElseIf random2 = 4 Then
                Nombre1.Text = random2bis.ToString + unit4.ToString
            ElseIf random2 = 5 Then
                Nombre1.Text = random2bis.ToString + unit5.ToString
            ElseIf random2 = 6 Then
                Nombre1.Text = random2bis.ToString + unit6.ToString
            End If

            ' With at most five steps between units, the chain stops at 10^5. For example, 12 hl
            ' to cl gives 6 - 2 = 4, so the answer is 12 * 10000 = 120000.
            If random2 - random1 = 1 Then
                Tampon1Ok.Text = random2bis * 10
            ElseIf random2 - random1 = 2 Then
                Tampon1Ok.Text = random2bis * 100
            ElseIf random2 - random1 = 3 Then
                Tampon1Ok.Text = random2bis * 1000
            ElseIf random2 - random1 = 4 Then
                Tampon1Ok.Text = random2bis * 10000
            ElseIf random2 - random1 = 5 Then
                Tampon1Ok.Text = random2bis * 100000
            ElseIf random2 - random1 = 0 Then
                Tampon1Ok.Text = random2bis * 1
            End If

            If random2 - random1 = -1 Then
                Tampon1Ok.Text = random2bis / 10
            ElseIf random2 - random1 = -2 Then
                Tampon1Ok.Text = random2bis / 100
            ElseIf random2 - random1 = -3 Then
                Tampon1Ok.Text = random2bis / 1000
            ElseIf random2 - random1 = -4 Then
                Tampon1Ok.Text = random2bis / 10000
            ElseIf random2 - random1 = -5 Then
                ' Here only the -5 gap needs the fixed-decimal format, for example 1 ml to hl
                ' giving 0.00001.
                Tampon1Ok.Text = (random2bis / 100000).ToString("0.######")
            ElseIf random2 - random1 = 0 Then
                Tampon1Ok.Text = random2bis / 1
            End If

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            random1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            random2bis = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            random1 = Int(random1 * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            random2bis = Int(random2bis * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(random1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(random2bis)
            QuestionDivisionN3 = ListView12.Items(n)
            PrimaryQuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)
            OperationFait.Text = PrimaryQuestionChamp.SubItems(0).Text + Nombre1.Text + PrimaryQuestionChamp.SubItems(1).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Capacity hides Reponse2 instead of showing it, so only the first answer box is
            ' offered, although Reponse2 is still cleared below.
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
