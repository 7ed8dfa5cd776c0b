' Builds a new unit-conversion question each time BtnOperation is clicked, using length, mass or
' volume units depending on the level chosen in NiveauFait. For that level the handler draws a
' target unit into Nombre2 and a source value with its unit into Nombre1, then writes the expected
' converted value into the hidden Tampon1Ok. It then draws a random row from each of ListView5 to
' ListView13 and ListView16 into form-level fields. The prompt in OperationFait is built from the
' ListView13 row. Finally it starts Timer1, locks the level picker and the question button, and
' unlocks the answer boxes.
Partial Public Class FC1DevoirConversion
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' At most one of the three level blocks below runs, because each tests a different
    ''' SelectedIndex; with no level selected (index -1) the click changes nothing. Inside a block
    ''' the steps run in this order: timer, units, expected answer, random rows, prompt text,
    ''' control states.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If NiveauFait.SelectedIndex = 0 Then
            ' Timer1 is started before the question is built. Chrono is loaded from the third cell
            ' of ListView4's first row, so ListView4 needs at least one row with three cells.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            ' The seven length units are listed from smallest to largest, so positions 1 to 7 in
            ' the draws below also order them by size, one factor of ten apart.
            Dim Metre0 As String = "mm"
            Dim Metre1 As String = "cm"
            Dim Metre2 As String = "dm"
            Dim Metre3 As String = "m"
            Dim Metre4 As String = "dam"
            Dim Metre5 As String = "hm"
            Dim Metre6 As String = "km"

            Dim alea1 As Integer
            Dim alea2 As Integer
            Dim alea3 As Integer

            '----------------------Unité1-----------------------
            Randomize()
            ' Rnd returns a value in [0, 1), so Int(7 * Rnd()) + 1 is a whole number from 1 to 7;
            ' Randomize reseeds from the system timer first. alea1 picks the unit to convert into,
            ' which is shown alone in Nombre2.
            alea1 = Int(7 * Rnd()) + 1
            If alea1 = 1 Then
                Nombre2.Text = Metre0
            ElseIf alea1 = 2 Then
                Nombre2.Text = Metre1
            ElseIf alea1 = 3 Then
                Nombre2.Text = Metre2
            ElseIf alea1 = 4 Then
                Nombre2.Text = Metre3
            ElseIf alea1 = 5 Then
                Nombre2.Text = Metre4
            ElseIf alea1 = 6 Then
                Nombre2.Text = Metre5
            ElseIf alea1 = 7 Then
                Nombre2.Text = Metre6
            End If

            '----------------------Unité2----------------------
            Randomize()
            ' alea2 picks the unit of the given value, drawn the same way; alea3 on the next line
            ' is a value from 0 to 49, so a question can ask to convert 0.
            alea2 = Int(7 * Rnd()) + 1

            '----------------------Valeur----------------------
            alea3 = Int(50 * Rnd())

            ' Nombre1 gets the value and its unit with no space between them, for example 40cm.
            If alea2 = 1 Then
                Nombre1.Text = alea3.ToString + Metre0.ToString
            ElseIf alea2 = 2 Then
                Nombre1.Text = alea3.ToString + Metre1.ToString
            ElseIf alea2 = 3 Then
                Nombre1.Text = alea3.ToString + Metre2.ToString
            ElseIf alea2 = 4 Then
                Nombre1.Text = alea3.ToString + Metre3.ToString
            ElseIf alea2 = 5 Then
                Nombre1.Text = alea3.ToString + Metre4.ToString
            ElseIf alea2 = 6 Then
                Nombre1.Text = alea3.ToString + Metre5.ToString
            ElseIf alea2 = 7 Then
                Nombre1.Text = alea3.ToString + Metre6.ToString
            End If

            ' The gap alea2 - alea1 is how many steps the source unit sits above the target, and
            ' each step is a factor of ten. Example: 4 m (alea2 = 4) into cm (alea1 = 2) gives a
            ' gap of 2, so Tampon1Ok holds 4 * 100 = 400. The largest product, 49 * 1000000, still
            ' fits in an Integer.
            If alea2 - alea1 = 1 Then
                Tampon1Ok.Text = alea3 * 10
            ElseIf alea2 - alea1 = 2 Then
                Tampon1Ok.Text = alea3 * 100
            ElseIf alea2 - alea1 = 3 Then
                Tampon1Ok.Text = alea3 * 1000
            ElseIf alea2 - alea1 = 4 Then
                Tampon1Ok.Text = alea3 * 10000
            ElseIf alea2 - alea1 = 5 Then
                Tampon1Ok.Text = alea3 * 100000
            ElseIf alea2 - alea1 = 6 Then
                Tampon1Ok.Text = alea3 * 1000000
            ElseIf alea2 - alea1 = 0 Then
                Tampon1Ok.Text = alea3 * 1
            End If

            ' A negative gap divides, giving a Double: 40 cm to m is 2 - 4 = -2, giving 0.4. The
            ' implicit conversion to text uses the current culture, so the decimal separator
            ' follows the system settings; the two largest steps are formatted so that 1 mm to km is
            ' written as 0.000001, not 1E-06.
            If alea2 - alea1 = -1 Then
                Tampon1Ok.Text = alea3 / 10
            ElseIf alea2 - alea1 = -2 Then
                Tampon1Ok.Text = alea3 / 100
            ElseIf alea2 - alea1 = -3 Then
                Tampon1Ok.Text = alea3 / 1000
            ElseIf alea2 - alea1 = -4 Then
                Tampon1Ok.Text = alea3 / 10000
            ElseIf alea2 - alea1 = -5 Then
                Tampon1Ok.Text = (alea3 / 100000).ToString("0.######")
            ElseIf alea2 - alea1 = -6 Then
                Tampon1Ok.Text = (alea3 / 1000000).ToString("0.######")
            ElseIf alea2 - alea1 = 0 Then
                ' A gap of 0 is handled in both chains; this second write uses alea3 / 1, which
                ' produces the same digits as the first.
                Tampon1Ok.Text = alea3 / 1
            End If


            '_______________________________________________Choix aléaoire des questions____________________________________________..

            i = ListView5.Items.Count
            ' Each list's item count is read first; the draws below turn it into a row index.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            ' From here alea1 and alea3 are reused as row indexes. The unit answer already sits in
            ' Tampon1Ok, Nombre1 and Nombre2, so overwriting them does not change the question.
            alea1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            alea3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            ' q and r start from the count minus one, so their draws cover 0 to count - 2; with 5
            ' rows, for example, they give 0 to 3.
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            ' Int(count * Rnd()) gives a value from 0 to count - 1. Each list indexed below must
            ' hold at least one row, because the index is 0 even when the count is 0.
            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            alea1 = Int(alea1 * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            alea3 = Int(alea3 * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())


            ' The drawn rows are kept in form-level fields so they stay available after this
            ' handler returns; here only QuestionChamp is used, to build the prompt.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(alea1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(alea3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)

            '----------------------Affichage dans la fenetre----------------------
            OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text

            ' The prompt set just above is cell 0 of the ListView13 row, then Nombre1, then cell
            ' 1, then the target unit. The changes below hide the previous question's feedback and
            ' the expected answer, and disable BtnOperation, BtnReponse and NiveauFait so neither
            ' a new question nor the level can be picked from this state. They also enable and
            ' empty the answer boxes.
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
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""

        End If

        ' Level 1 repeats the level 0 steps with mass units from mg to kg; the 1 to 7 draws and
        ' the power-of-ten table are the same.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            '________________________________________________Définition des variables______________________________________________.
            Dim Gr0 As String = "mg"
            Dim Gr1 As String = "cg"
            Dim Gr12 As String = "dg"
            Dim Gr2 As String = "g"
            Dim Gr3 As String = "dag"
            Dim Gr4 As String = "hg"
            Dim Gr5 As String = "kg"
            Dim alea1 As Integer
            Dim alea2 As Integer
            Dim alea3 As Integer

            '________________________________________________Fonction Pour le 1er NOMBRE________________________________________________.

            Randomize()
            ' The target unit is drawn first into Nombre2, as in level 0, picking by position from
            ' the mg to kg list above.
            alea1 = Int(7 * Rnd()) + 1

            If alea1 = 1 Then
                Nombre2.Text = Gr0
            ElseIf alea1 = 2 Then
                Nombre2.Text = Gr1
            ElseIf alea1 = 3 Then
                Nombre2.Text = Gr12
            ElseIf alea1 = 4 Then
                Nombre2.Text = Gr2
            ElseIf alea1 = 5 Then
                Nombre2.Text = Gr3
            ElseIf alea1 = 6 Then
                Nombre2.Text = Gr4
            ElseIf alea1 = 7 Then
                Nombre2.Text = Gr5
            End If

            '________________________________________________Fonction Pour le 2er NOMBRE_______________________________________________.

            Randomize()
            alea2 = Int(7 * Rnd()) + 1
            alea3 = Int(50 * Rnd())
            If alea2 = 1 Then
                Nombre1.Text = alea3.ToString + Gr0.ToString
            ElseIf alea2 = 2 Then
                Nombre1.Text = alea3.ToString + Gr1.ToString
            ElseIf alea2 = 3 Then
                Nombre1.Text = alea3.ToString + Gr12.ToString
            ElseIf alea2 = 4 Then
                Nombre1.Text = alea3.ToString + Gr2.ToString
            ElseIf alea2 = 5 Then
                Nombre1.Text = alea3.ToString + Gr3.ToString
            ElseIf alea2 = 6 Then
                Nombre1.Text = alea3.ToString + Gr4.ToString
            ElseIf alea2 = 7 Then
                Nombre1.Text = alea3.ToString + Gr5.ToString
            End If

            ' The gap is counted in steps of ten, as in level 0: 2kg into g gives 7 - 4 = 3, so
            ' Tampon1Ok holds 2 * 1000 = 2000.
            If alea2 - alea1 = 1 Then
                Tampon1Ok.Text = alea3 * 10
            ElseIf alea2 - alea1 = 2 Then
                Tampon1Ok.Text = alea3 * 100
            ElseIf alea2 - alea1 = 3 Then
                Tampon1Ok.Text = alea3 * 1000
            ElseIf alea2 - alea1 = 4 Then
                Tampon1Ok.Text = alea3 * 10000
            ElseIf alea2 - alea1 = 5 Then
                Tampon1Ok.Text = alea3 * 100000
            ElseIf alea2 - alea1 = 6 Then
                Tampon1Ok.Text = alea3 * 1000000
            ElseIf alea2 - alea1 = 0 Then
                Tampon1Ok.Text = alea3 * 1
            End If

            ' A negative gap divides: 7mg into g has a gap of 1 - 4 = -3, giving 7 / 1000 = 0.007.
            ' The -5 and -6 steps use the fixed format so small results are not written in
            ' exponent notation.
            If alea2 - alea1 = -1 Then
                Tampon1Ok.Text = alea3 / 10
            ElseIf alea2 - alea1 = -2 Then
                Tampon1Ok.Text = alea3 / 100
            ElseIf alea2 - alea1 = -3 Then
                Tampon1Ok.Text = alea3 / 1000
            ElseIf alea2 - alea1 = -4 Then
                Tampon1Ok.Text = alea3 / 10000
            ElseIf alea2 - alea1 = -5 Then
                Tampon1Ok.Text = (alea3 / 100000).ToString("0.######")
            ElseIf alea2 - alea1 = -6 Then
                Tampon1Ok.Text = (alea3 / 1000000).ToString("0.######")
            ElseIf alea2 - alea1 = 0 Then
                Tampon1Ok.Text = alea3 / 1
            End If


            '_______________________________________________Choix aléaoire des questions____________________________________________..
            i = ListView5.Items.Count
            ' The random row draw matches level 0, including the reuse of alea1 and alea3 as
            ' indexes.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            alea1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            alea3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            alea1 = Int(alea1 * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            alea3 = Int(alea3 * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())


            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(alea1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(alea3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)

            '________________________________________________Affichage dans la fenetre______________________________________________.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text

            ' The control states match level 0, except that Reponse2Ok is also cleared here and
            ' the Tampon labels keep whatever visibility they already had.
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


        ' Level 2 uses six volume units, ml to hl. Its unit draws are Int(6 * Rnd()) + 1, from 1
        ' to 6, so the gap between units only ranges from -5 to 5.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()

            '________________________________________________Définition des variables______________________________________________.
            Dim Vol0 As String = "ml"
            Dim Vol1 As String = "cl"
            Dim Vol12 As String = "dl"
            Dim Vol2 As String = "l"
            Dim Vol3 As String = "dal"
            Dim Vol4 As String = "hl"
            Dim Vol5 As String = ""

            Dim alea1 As Integer
            Dim alea2 As Integer
            Dim alea3 As Integer

            '________________________________________________Fonction Pour le 1er NOMBRE________________________________________________.

            Randomize()
            ' alea1, the target unit shown in Nombre2, is drawn from 1 to 6 over the ml to hl list
            ' above.
            alea1 = Int(6 * Rnd()) + 1
            If alea1 = 1 Then
                Nombre2.Text = Vol0
            ElseIf alea1 = 2 Then
                Nombre2.Text = Vol1
            ElseIf alea1 = 3 Then
                Nombre2.Text = Vol12
            ElseIf alea1 = 4 Then
                Nombre2.Text = Vol2
            ElseIf alea1 = 5 Then
                Nombre2.Text = Vol3
            ElseIf alea1 = 6 Then
                Nombre2.Text = Vol4
            End If

            '________________________________________________Fonction Pour le 2er NOMBRE_______________________________________________.

            Randomize()
            alea2 = Int(6 * Rnd()) + 1
            alea3 = Int(50 * Rnd())

            If alea2 = 1 Then
                Nombre1.Text = alea3.ToString + Vol0.ToString
            ElseIf alea2 = 2 Then
                Nombre1.Text = alea3.ToString + Vol1.ToString
            ElseIf alea2 = 3 Then
                Nombre1.Text = alea3.ToString + Vol12.ToString
            ElseIf alea2 = 4 Then
                Nombre1.Text = alea3.ToString + Vol2.ToString
            ElseIf alea2 = 5 Then
                Nombre1.Text = alea3.ToString + Vol3.ToString
            ElseIf alea2 = 6 Then
                Nombre1.Text = alea3.ToString + Vol4.ToString
            End If

            ' With at most five steps, the multiply chain stops at 100000. Example: 2hl into ml is
            ' alea2 = 6, alea1 = 1, a gap of 5, giving 200000.
            If alea2 - alea1 = 1 Then
                Tampon1Ok.Text = alea3 * 10
            ElseIf alea2 - alea1 = 2 Then
                Tampon1Ok.Text = alea3 * 100
            ElseIf alea2 - alea1 = 3 Then
                Tampon1Ok.Text = alea3 * 1000
            ElseIf alea2 - alea1 = 4 Then
                Tampon1Ok.Text = alea3 * 10000
            ElseIf alea2 - alea1 = 5 Then
                Tampon1Ok.Text = alea3 * 100000
            ElseIf alea2 - alea1 = 0 Then
                Tampon1Ok.Text = alea3 * 1
            End If

            If alea2 - alea1 = -1 Then
                Tampon1Ok.Text = alea3 / 10
            ElseIf alea2 - alea1 = -2 Then
                Tampon1Ok.Text = alea3 / 100
            ElseIf alea2 - alea1 = -3 Then
                Tampon1Ok.Text = alea3 / 1000
            ElseIf alea2 - alea1 = -4 Then
                Tampon1Ok.Text = alea3 / 10000
            ElseIf alea2 - alea1 = -5 Then
                ' -5 is the largest downward step for volume: 3ml into hl gives 3 / 100000,
                ' formatted as 0.00003 with the culture's decimal separator.
                Tampon1Ok.Text = (alea3 / 100000).ToString("0.######")
            ElseIf alea2 - alea1 = 0 Then
                Tampon1Ok.Text = alea3 / 1
            End If

            '_______________________________________________Choix aléaoire des questions____________________________________________..
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            alea1 = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            alea3 = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * Rnd())
            y = Int(y * Rnd())
            z = Int(z * Rnd())
            alea1 = Int(alea1 * Rnd())
            x = Int(x * Rnd())
            p = Int(p * Rnd())
            alea3 = Int(alea3 * Rnd())
            n = Int(n * Rnd())
            o = Int(o * Rnd())
            q = Int(q * Rnd())
            r = Int(r * Rnd())
            u = Int(u * Rnd())


            ' The same rows are drawn into the same fields as in the other levels.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(alea1)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(alea3)
            QuestionDivisionN3 = ListView12.Items(n)
            QuestionChamp = ListView13.Items(o)
            Nom = ListView16.Items(u)

            '________________________________________________Affichage dans la fenetre______________________________________________.
            OperationFait.Text = QuestionChamp.SubItems(0).Text + Nombre1.Text + QuestionChamp.SubItems(1).Text + Nombre2.Text

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Enabled = True
            ' Unlike levels 0 and 1, Reponse2 is hidden here even though it is enabled just above,
            ' so the second answer box is not shown for volume questions.
            Reponse2.Visible = False
            masquer.Visible = False
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            NiveauFait.Enabled = False
            Chrono.Visible = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            ' Reponse2Ok is cleared as in level 1, so no earlier expected second answer carries
            ' over into this question.
            Reponse2Ok.Text = ""
        End If

    End Sub


End Class
