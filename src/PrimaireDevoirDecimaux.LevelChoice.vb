' Sets up a decimal-number exercise when a level is picked in NiveauFait. Each of the three levels
' draws random dividends and divisors, shows one or two rounded quotients, keeps the expected
' answer in hidden Tampon boxes, and starts Timer1 from a value read in ListView4. Each branch
' then draws a random row from the question lists ListView5 to ListView16 into the Question and
' Nom references. It builds the question text in OperationFait from a decimal-number row and
' resets the feedback images, labels and answer boxes. Fields i through u first carry list counts,
' then random indexes.
Partial Public Class PrimaireDevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reused in each branch, first as a list's item count, then as a random index from 0 to that
    ''' count minus one; being fields, they keep their last values after the handler returns.
    ''' </summary>
    Private i As Integer
    Private y As Integer
    Private z As Integer
    Private p As Integer
    Private q As Integer
    Private k As Integer
    Private o As Integer
    Private x As Integer
    Private r As Integer
    Private u As Integer
    Private m As Integer
    Private n As Integer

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
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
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

    ''' <summary>
    ''' Each If tests its own index, so exactly one branch runs for 0, 1 or 2, and any other index,
    ''' such as -1 when the selection is cleared, leaves the form unchanged.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' The chrono starts from the third column of ListView4's first row; an empty ListView4
            ' or a row with fewer than three columns throws here.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Dividende, Diviseur As Integer '(nombres décimaux)
            'Div
            Randomize()
            ' Rnd is in [0, 1), so Dividende is 0 to 99 and Diviseur 1 to 50; the +1 keeps every
            ' divisor above zero.
            Dividende = Int(100 * Rnd()) + 0
            Diviseur = Int(50 * Rnd()) + 1
            ' Assigning the Double to Text formats it with the current culture, e.g. 7 / 4 shows
            ' 1.75.
            Nombre1.Text = Math.Round(Dividende / Diviseur, 3)
            ' With 7 and 4, Tampon1Ok gets 1 and Tampon2Ok gets 0.75. Rounding the difference
            ' again to three places trims binary leftovers from the subtraction, and a zero
            ' dividend gives 0 for both parts.
            Tampon1Ok.Text = Math.Floor(Dividende / Diviseur)
            Tampon2Ok.Text = Math.Round(Math.Round(Dividende / Diviseur, 3) - Math.Floor(Dividende / Diviseur), 3)

            'listview
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ' Dividende and Diviseur are reused as row indexes from here on, since Nombre1 and the
            ' Tampon boxes already hold the quotient results.
            Dividende = ListView11.Items.Count
            Diviseur = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            ' Each index read below falls between 0 and Count - 1. An empty list gives 0, and the
            ' Items lookup below then throws.
            i = Int(i * Rnd()) + 0
            y = Int(y * Rnd()) + 0
            z = Int(z * Rnd()) + 0
            k = Int(k * Rnd()) + 0
            x = Int(x * Rnd()) + 0
            p = Int(p * Rnd()) + 0
            Dividende = Int(Dividende * Rnd()) + 0
            Diviseur = Int(Diviseur * Rnd()) + 0
            o = Int(o * Rnd()) + 0
            q = Int(q * Rnd()) + 0
            r = Int(r * Rnd()) + 0
            u = Int(u * Rnd()) + 0

            ' Of these rows, only QuestionNombreDecimal is read in this handler; the others are
            ' kept in the shared references.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(Dividende)
            QuestionDivisionN3 = ListView12.Items(Diviseur)
            QuestionNombreDecimal = ListView13.Items(o)
            Nom = ListView16.Items(u)

            'envoi des questions
            OperationFait.Text = QuestionNombreDecimal.SubItems(1).Text & Nombre1.Text '(nb décimaux)

            'envoi d'agencement'
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False

            'envoi des résultats'
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' Disabling the combo stops another level from being picked while this question runs.
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Reponse.Visible = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim TirageSigne, Dividende, Diviseur As Integer
            Dim Dividende2, Diviseur2, Entier As Integer
            'Div
            Randomize()
            Dividende = Int(100 * Rnd()) + 0
            Diviseur = Int(50 * Rnd()) + 1

            ' A second quotient pair is drawn with the same ranges, 0 to 99 over 1 to 50.
            Dividende2 = Int(100 * Rnd()) + 0
            Diviseur2 = Int(50 * Rnd()) + 1
            'Add
            Entier = Int(5 * Rnd())
            'Display
            Nombre1.Text = Math.Round(Dividende / Diviseur, 3) + Math.Round(Dividende2 / Diviseur2, 3) + Entier.ToString
            Nombre2.Text = Math.Round(Dividende2 / Diviseur2, 3)
            Nombre2.Visible = True
            'Sign
            TirageSigne = Int(2 * Rnd()) + 0
            If (TirageSigne = 0) Then
                ' For "+", the expected answer is Nombre1 plus Nombre2, e.g. 4.25 + 0.5 = 4.75.
                Tampon1Ok.Text = Math.Round(Dividende / Diviseur, 3) + Math.Round(Dividende2 / Diviseur2, 3) + Entier.ToString + Math.Round(Dividende2 / Diviseur2, 3)
                Signe.Text = "+"
            Else
                ' For "-", both texts are parsed back with CDbl under the same culture that
                ' formatted them. The difference is rounded to three places, e.g. 4.25 - 0.5 =
                ' 3.75, the first quotient plus Entier.
                Tampon1Ok.Text = Math.Round(CDbl(Nombre1.Text) - CDbl(Nombre2.Text), 3)
                Signe.Text = "-"
            End If

            'listview
            TirageSigne = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            Diviseur2 = ListView10.Items.Count
            Dividende = ListView11.Items.Count
            Diviseur = ListView12.Items.Count
            Dividende2 = ListView13.Items.Count
            Entier = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            TirageSigne = Int(TirageSigne * Rnd()) + 0
            y = Int(y * Rnd()) + 0
            z = Int(z * Rnd()) + 0
            k = Int(k * Rnd()) + 0
            x = Int(x * Rnd()) + 0
            Diviseur2 = Int(Diviseur2 * Rnd()) + 0
            Dividende = Int(Dividende * Rnd()) + 0
            Diviseur = Int(Diviseur * Rnd()) + 0
            Dividende2 = Int(Dividende2 * Rnd()) + 0
            Entier = Int(Entier * Rnd()) + 0
            r = Int(r * Rnd()) + 0
            u = Int(u * Rnd()) + 0

            QuestionAddition = ListView5.Items(TirageSigne)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(Diviseur2)
            QuestionDivision = ListView11.Items(Dividende)
            QuestionDivisionN3 = ListView12.Items(Diviseur)
            QuestionNombreDecimal = ListView13.Items(Dividende2)
            Nom = ListView16.Items(u)

            'envoi des questions
            OperationFait.Text = QuestionNombreDecimal.SubItems(0).Text & Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text

            'envoi d'agencement'
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' Only Tampon1Ok is filled at this level, so the second answer box is hidden and a
            ' single answer is expected.
            Reponse2.Visible = False
            Reponse2.Enabled = True
            Reponse.Visible = True
            masquer.Visible = False
            ' The buttons are made visible here but disabled just below, so they show without
            ' responding yet.
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'envoi des résultats'
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim IndexAddition, Dividende, Diviseur As Integer
            Dim Dividende2, Diviseur2, Entier As Integer
            'Div
            Randomize()
            Dividende = Int(100 * Rnd()) + 0
            Diviseur = Int(50 * Rnd()) + 1

            Dividende2 = Int(100 * Rnd()) + 0
            Diviseur2 = Int(50 * Rnd()) + 1
            Entier = Int(5 * Rnd())
            'Display
            Nombre1.Text = Math.Round(Dividende / Diviseur, 3)
            Nombre2.Text = Math.Round(Dividende2 / Diviseur2, 3)
            Nombre2.Visible = True
            ' The expected answer is the larger of the two shown numbers, e.g. 1.75 against 0.5
            ' gives 1.75. Equal numbers give that same value.
            Tampon1Ok.Text = Math.Max(Math.Round(Dividende / Diviseur, 3), Math.Round(Dividende2 / Diviseur2, 3))

            'listview
            IndexAddition = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            Diviseur2 = ListView10.Items.Count
            Dividende = ListView11.Items.Count
            Diviseur = ListView12.Items.Count
            Dividende2 = ListView13.Items.Count - 1
            Entier = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            IndexAddition = Int(IndexAddition * Rnd()) + 0
            y = Int(y * Rnd()) + 0
            z = Int(z * Rnd()) + 0
            k = Int(k * Rnd()) + 0
            x = Int(x * Rnd()) + 0
            Diviseur2 = Int(Diviseur2 * Rnd()) + 0
            Dividende = Int(Dividende * Rnd()) + 0
            Diviseur = Int(Diviseur * Rnd()) + 0
            Dividende2 = Int(Dividende2 * Rnd()) + 0
            Entier = Int(Entier * Rnd()) + 0
            r = Int(r * Rnd()) + 0
            u = Int(u * Rnd()) + 0

            ' ListView13 is not looked up in this branch, so QuestionNombreDecimal keeps whatever
            ' row it already refers to.
            QuestionAddition = ListView5.Items(IndexAddition)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(Diviseur2)

            QuestionDivision = ListView11.Items(Dividende)
            QuestionDivisionN3 = ListView12.Items(Diviseur)

            Nom = ListView16.Items(u)

            'envoi des questions
            OperationFait.Text = QuestionNombreDecimal.SubItems(4).Text & Nombre1.Text & QuestionNombreDecimal.SubItems(5).Text & Nombre2.Text

            'envoi d'agencement'
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' As at level 1, only Reponse stays visible for the single expected value.
            Reponse2.Visible = False
            Reponse.Visible = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            'envoi des résultats'
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' The level combo is locked here as in the other branches.
            NiveauFait.Enabled = False
            ' Previous answers are cleared, including Reponse2, even though it is hidden at this
            ' level.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub

End Class
