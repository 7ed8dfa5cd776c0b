' Sets up one decimal-number exercise each time a level is picked in NiveauFait. Each of the three
' levels starts Timer1 and loads Chrono's starting text from the first row of ListView4. It then
' builds random operands with Rnd and writes the expected result to hidden text boxes such as
' Tampon1Ok. Every level also draws one random row from each of ListView5 through ListView13 and
' ListView16 into form members, and builds the question text in OperationFait from the ListView13
' row and the operands. Finally it resets the answer boxes and result indicators and disables
' NiveauFait, so the level stays fixed while the exercise runs.
Partial Public Class PrimaryDevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form-level integers that hold random row indices; levels 1 and 2 use only y, z, k, x, r and
    ''' u of them and keep their other indices in locals.
    ''' </summary>
    Dim i, y, z, p, q, k, m, n, r, o, x, u As Integer

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents Signe As System.Windows.Forms.Label
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tampon1Ok and Tampon2Ok receive the expected answers computed by the level handler; level 0
    ''' hides them along with TamponSolution and TamponGrand, which are not written here.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The handler reads one random row from each of these lists, so every list it indexes must
    ''' hold at least one item, or Items.Item(0) throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        ' Level 0 uses one quotient a/b and stores its integer part and its decimal part as
        ' separate expected values.
        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            ' Chrono starts from column 2 of ListView4's first row, so that row needs at least
            ' three columns.
            Chrono.Text = Me.ListView4.Items.Item(0).SubItems(2).Text


            Dim a As Integer
            Dim b As Integer

            ' Randomize seeds Rnd from the system timer, so each pick of a level gives a new
            ' sequence.
            Randomize()
            ' Rnd is in [0, 1), so a ranges from 0 to 99 and b from 1 to 50; the +1 keeps the
            ' divisor from being zero.
            a = Int(100 * (Rnd() + 0)) 'pour + 99
            b = Int(50 * (Rnd() + 0)) + 1
            Nombre1.Text = Math.Round(a / b, 3) 'double

            ' Example: a = 47 and b = 6 give 7.8333..., so Nombre1 shows 7.833, Tampon1Ok 7 and
            ' Tampon2Ok 0.833; the outer Round removes the floating error left by the subtraction.
            Tampon1Ok.Text = Math.Floor(a / b) 'entier
            Tampon2Ok.Text = Math.Round(Math.Round(a / b, 3) - Math.Floor(a / b), 3) ' décimal

            '' Randomise la Question
            i = ListView5.Items.Count
            ' Each count times Rnd, truncated by Int, gives an index from 0 to count - 1; a and b
            ' are reused as indices because their operand values are already written to the text
            ' boxes.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            a = ListView11.Items.Count
            b = ListView12.Items.Count
            o = ListView13.Items.Count
            ' For ListView14 and ListView15 the count is reduced by one first, so q and r range
            ' from 0 to count - 2; neither of them selects a row in this handler.
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            b = Int(b * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' Each pick keeps the whole ListViewItem, so these members give access to all the
            ' subitems of the chosen row.
            QuestionAddition = ListView5.Items.Item(i)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(p)
            QuestionDivision = ListView11.Items.Item(a)
            QuestionDivisionN3 = ListView12.Items.Item(b)
            PrimaryQuestionNombreDecimal = ListView13.Items.Item(o)
            Nom = ListView16.Items.Item(u)

            ' Level 0's question is column 1 of the chosen ListView13 row followed directly by the
            ' number; the other levels use other columns of the same row.
            OperationFait.Text = PrimaryQuestionNombreDecimal.SubItems(1).Text & (Nombre1.Text)

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            ' Nombre2 is hidden because level 0 has a single operand.
            Nombre2.Visible = False


            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False


            Reponse.Enabled = True
            ' Both buttons start disabled.
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ' Level 0 is the only level that shows Reponse2 beside Reponse, and the only one that
            ' fills Tampon2Ok.
            Reponse2.Visible = True
            Reponse.Visible = True
            Reponse2.Enabled = True

            ' Clearing the answers and their matching Ok boxes removes whatever the previous
            ' exercise left.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        ' Level 1 adds or subtracts two decimals, the operation chosen at random.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = Me.ListView4.Items.Item(0).SubItems(2).Text

            Dim a As Integer
            Dim b As Integer
            Dim tamponchoix As Integer
            Dim a1 As Integer
            Dim b1 As Integer
            Dim a2 As Integer


            Randomize()
            a = Int(100 * (Rnd() + 0)) 'pour + 99
            b = Int(50 * (Rnd() + 0)) + 1
            a1 = Int(100 * (Rnd() + 0)) 'pour + 99
            b1 = Int(50 * (Rnd() + 0)) + 1
            a2 = Int(5 * (Rnd() + 0))

            ' With one operand a String, VB's + adds numerically instead of concatenating, so
            ' Nombre1 is round(a/b) + round(a1/b1) + a2, with a2 from 0 to 4. Because Nombre1
            ' already contains Nombre2, it is never smaller than Nombre2, so the subtraction
            ' result is never negative.
            Nombre1.Text = Math.Round(a / b, 3) + Math.Round(a1 / b1, 3) + a2.ToString 'double
            Nombre2.Text = Math.Round(a1 / b1, 3) 'decimal
            Nombre2.Visible = True

            ' tamponchoix is 0 or 1 with equal odds and selects the operation.
            tamponchoix = Int(2 * (Rnd() + 0)) 'entier

            ' Example: a = 10, b = 4, a1 = 1, b1 = 2 and a2 = 3 give Nombre1 6 and Nombre2 0.5, so
            ' the expected answer is 6.5 for + and 5.5 for -.
            If tamponchoix = 0 Then
                Tampon1Ok.Text = Math.Round(a / b, 3) + Math.Round(a1 / b1, 3) + a2.ToString + Math.Round(a1 / b1, 3) 'decimal
                Signe.Text = "+"

            Else
                ' VB converts both displayed texts to Double before subtracting, and the
                ' difference is rounded to three places.
                Tampon1Ok.Text = Math.Round(Nombre1.Text - Nombre2.Text, 3) 'decimal
                Signe.Text = "-"

            End If


            '' Randomise la Question
            tamponchoix = ListView5.Items.Count
            ' tamponchoix, b1, a, b, a1 and a2 are reused as row indices once their operand roles
            ' end, taking the places that i, p, o and q hold in level 0.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            b1 = ListView10.Items.Count
            a = ListView11.Items.Count
            b = ListView12.Items.Count
            a1 = ListView13.Items.Count
            a2 = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            tamponchoix = Int(tamponchoix * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            b1 = Int(b1 * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            b = Int(b * (Rnd() + 0))
            a1 = Int(a1 * (Rnd() + 0))
            a2 = Int(a2 * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items.Item(tamponchoix)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(b1)
            QuestionDivision = ListView11.Items.Item(a)
            QuestionDivisionN3 = ListView12.Items.Item(b)
            PrimaryQuestionNombreDecimal = ListView13.Items.Item(a1)
            Nom = ListView16.Items.Item(u)


            ' The question text is column 0 of the ListView13 row, then Nombre1, the sign and
            ' Nombre2, separated by spaces.
            OperationFait.Text = PrimaryQuestionNombreDecimal.SubItems(0).Text & (Nombre1.Text) & " " & (Signe.Text) & " " & (Nombre2.Text)

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            ' Level 1 takes a single answer in Reponse; BtnOperation and BtnReponse are made
            ' visible but stay disabled.
            Reponse2.Visible = False
            Reponse2.Enabled = True
            Reponse.Visible = True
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

        ' Level 2 compares two decimals, and the expected answer is the larger of the two.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = Me.ListView4.Items.Item(0).SubItems(2).Text

            Dim a As Integer
            Dim b As Integer
            Dim c As Integer

            Dim a1 As Integer
            Dim b1 As Integer
            Dim c1 As Integer


            Randomize()
            a = Int(100 * (Rnd() + 0)) 'entier
            b = Int(50 * (Rnd() + 0)) + 1
            a1 = Int(100 * (Rnd() + 0)) 'entier
            b1 = Int(50 * (Rnd() + 0)) + 1
            c1 = Int(5 * (Rnd() + 0))

            Nombre1.Text = Math.Round(a / b, 3) 'decimal
            Nombre2.Text = Math.Round(a1 / b1, 3) 'decimal
            Nombre2.Visible = True

            ' Example: a = 7, b = 2, a1 = 9 and b1 = 4 give Nombre1 3.5 and Nombre2 2.25, so
            ' Tampon1Ok holds 3.5; when the two values are equal, that shared value is stored.
            Tampon1Ok.Text = Math.Max((Math.Round(a / b, 3)), (Math.Round(a1 / b1, 3)))

            '' Randomise la Question
            c = ListView5.Items.Count
            ' The index draw matches the other levels, with c in the place of i and the operand
            ' locals reused once their values are displayed.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            b1 = ListView10.Items.Count
            a = ListView11.Items.Count
            b = ListView12.Items.Count
            a1 = ListView13.Items.Count
            c1 = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            c = Int(c * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            b1 = Int(b1 * (Rnd() + 0))
            a = Int(a * (Rnd() + 0))
            b = Int(b * (Rnd() + 0))
            a1 = Int(a1 * (Rnd() + 0))
            c1 = Int(c1 * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items.Item(c)
            QuestionAdditionN3 = ListView6.Items.Item(y)
            QuestionMultiplication = ListView7.Items.Item(z)
            QuestionMultiplicationN3 = ListView8.Items.Item(k)
            QuestionSoustraction = ListView9.Items.Item(x)
            QuestionSoustractionN3 = ListView10.Items.Item(b1)
            QuestionDivision = ListView11.Items.Item(a)
            QuestionDivisionN3 = ListView12.Items.Item(b)
            PrimaryQuestionNombreDecimal = ListView13.Items.Item(a1)
            Nom = ListView16.Items.Item(u)

            ' The question is column 4 of the ListView13 row, Nombre1, column 5, then Nombre2, so
            ' the rows of ListView13 need at least six columns for this level.
            OperationFait.Text = PrimaryQuestionNombreDecimal.SubItems(4).Text & (Nombre1.Text) & (PrimaryQuestionNombreDecimal.SubItems(5).Text) & (Nombre2.Text)

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Reponse.Enabled = True
            ' Reponse2 stays hidden, so only one answer box is offered.
            Reponse2.Visible = False
            Reponse.Visible = True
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
