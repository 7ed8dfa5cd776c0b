' Builds a decimal-number exercise on this form each time a level is picked in NiveauFait. Each of
' the three levels draws random integer fractions and rounds their quotients to three places into
' the number boxes. It stores the expected answer as text in the Tampon boxes. It then picks a
' random row from each question list and builds the prompt in OperationFait from columns of the
' row taken from ListView13. Finally it starts Timer1 with the starting value in Chrono, resets
' the answer boxes, feedback and buttons, and disables NiveauFait so the level can't change while
' a question is open.
Partial Public Class FC1DevoirDecimaux
    Inherits System.Windows.Forms.Form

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
    ''' Tampon1Ok and Tampon2Ok receive the expected answer as text: level 1 splits it into an
    ''' integer part and a decimal part, while levels 2 and 3 put the whole answer in Tampon1Ok and
    ''' leave Tampon2Ok as it was.
    ''' </summary>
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
    ''' Class-level scratch integers that hold a list's item count and then a random row index into
    ''' that list; being fields, they keep their last values between selections.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer
    ''' <summary>
    ''' Row drawn from ListView13, whose subitems supply the wording around the numbers in
    ''' OperationFait: column 1 at level 1, column 0 at level 2, columns 4 and 5 at level 3.
    ''' </summary>
    Dim QuestionNombreDecimal As System.Windows.Forms.ListViewItem


    ''' <summary>
    ''' Runs on every change of the selected index, and each If block handles one index (0, 1 or 2);
    ''' any other index, including -1 when the selection is cleared, does nothing. Each block ends
    ''' by disabling the combo box, so only one block runs per call.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged


        ' /**************************************************************************************************************************************
        ' ******* NIVEAU 1 *********************************************************************************************************************
        ' ****************************************************************************************************************************************/
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            ' Chrono starts from column 2 of ListView4's first row, so ListView4 needs at least
            ' one row with three columns or Items(0) throws.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Nbre1 As Integer
            Dim Nbre2 As Integer
            ' Randomize seeds Rnd from the system timer so each selection draws a different
            ' sequence.
            Randomize()

            ' Int((hi - lo + 1) * Rnd()) + lo gives an integer from lo to hi inclusive because Rnd
            ' returns a value in [0, 1): Nbre1 is 0 to 99 and Nbre2 is 1 to 50, so the divisor is
            ' never zero.
            Nbre1 = Int((99 - 0 + 1) * Rnd()) + 0
            Nbre2 = Int((50 - 1 + 1) * Rnd()) + 1

            ' The quotient is rounded to three decimals and converted to text implicitly, using
            ' the current culture's decimal separator. Example: 37 / 8 gives 4.625 and 10 / 3
            ' gives 3.333; Nbre1 = 0 gives 0.
            Nombre1.Text = Math.Round(Nbre1 / Nbre2, 3)


            ' Splits the expected answer into integer and decimal parts: for 37 / 8, Tampon1Ok
            ' gets 4 and Tampon2Ok gets 4.625 - 4 = 0.625. The outer Round removes binary noise
            ' left by the subtraction.
            Tampon1Ok.Text = Math.Floor(Nbre1 / Nbre2)
            Tampon2Ok.Text = Math.Round(Math.Round(Nbre1 / Nbre2, 3) - Math.Floor(Nbre1 / Nbre2), 3)

            ' Each list index read below is Count scaled by Rnd, giving 0 to Count - 1. A list with
            ' one item always yields 0. An empty list gives 0, and Item(0) then throws, so every
            ' list read below needs at least one item.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ' Nbre1 and Nbre2 are reused here as index holders; the fraction they held is no
            ' longer needed because Nombre1 and the Tampon boxes already hold its results.
            Nbre1 = ListView11.Items.Count
            Nbre2 = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count


            i = Int((i - 0) * Rnd()) + 0
            y = Int((y - 0) * Rnd()) + 0
            z = Int((z - 0) * Rnd()) + 0
            k = Int((k - 0) * Rnd()) + 0
            x = Int((x - 0) * Rnd()) + 0
            p = Int((p - 0) * Rnd()) + 0
            Nbre1 = Int((Nbre1 - 0) * Rnd()) + 0
            Nbre2 = Int((Nbre2 - 0) * Rnd()) + 0
            o = Int((o - 0) * Rnd()) + 0
            q = Int((q - 0) * Rnd()) + 0
            r = Int((r - 0) * Rnd()) + 0
            u = Int((u - 0) * Rnd()) + 0

            ' One row is picked from each list into the question fields and Nom; within this
            ' method only QuestionNombreDecimal feeds the prompt.
            QuestionAddition = ListView5.Items.Item(i) 'Je choisis la question

            QuestionAdditionN3 = ListView6.Items.Item(y) 'Je choisis la question

            QuestionMultiplication = ListView7.Items.Item(z) 'Je choisis la question

            QuestionMultiplicationN3 = ListView8.Items.Item(k) 'Je choisis la question

            QuestionSoustraction = ListView9.Items.Item(x) 'Je choisis la question

            QuestionSoustractionN3 = ListView10.Items.Item(p) 'Je choisis la question

            QuestionDivision = ListView11.Items.Item(Nbre1) 'Je choisis la question

            QuestionDivisionN3 = ListView12.Items.Item(Nbre2) 'Je choisis la question

            QuestionNombreDecimal = ListView13.Items.Item(o) 'Je choisis la question

            Nom = ListView16.Items.Item(u) 'Je choisis la question

            ' The prompt is column 1 of the chosen row followed directly by the number, with no
            ' separator added, so any spacing must come from the row text.
            OperationFait.Text = QuestionNombreDecimal.SubItems(1).Text & Nombre1.Text

            ' Resets for a new question: hides the result images and texts, Nombre2 and the Tampon
            ' boxes, shows and enables both answer boxes to match the two expected values,
            ' disables both buttons and the level choice, and clears all answer texts.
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
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Reponse.Visible = True
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

        ' /**************************************************************************************************************************************
        ' ******* NIVEAU 2 *********************************************************************************************************************
        ' ****************************************************************************************************************************************/
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Nbre1 As Integer 'Réponse + Opérateur : NE PAS MODIFIER sauf la première opération si ........ - +
            Dim Nbre2 As Integer 'Réponse + Opérateur : NE PAS MODIFIER sauf la première opération si ........ - +
            Dim Nbre3 As Integer 'Réponse + Opérateur : NE PAS MODIFIER sauf la première opération si ........ - +
            Dim Nbre4 As Integer 'Réponse + Opérateur : NE PAS MODIFIER sauf la première opération si ........ - +
            Dim Nbre5 As Integer 'Réponse + Opérateur : NE PAS MODIFIER sauf la première opération si ........ - +
            Dim operateur As Integer
            Randomize()
            ' Two fractions with the same ranges as level 1: Nbre1 / Nbre2 is the first quotient
            ' and Nbre3 / Nbre4 the second.
            Nbre1 = Int((99 - 0 + 1) * Rnd()) + 0
            Nbre2 = Int((50 - 1 + 1) * Rnd()) + 1

            Nbre3 = Int((99 - 0 + 1) * Rnd()) + 0
            Nbre4 = Int((50 - 1 + 1) * Rnd()) + 1

            ' Nbre5 is a whole number from 0 to 4 added to the first operand.
            Nbre5 = Int((4 - 0 + 1) * Rnd()) + 0

            ' Here + between a Double and a String converts the string to Double, so this is
            ' numeric addition: Nombre1 = first quotient + second quotient + Nbre5. Example: 7/4 =
            ' 1.75, 1/3 = 0.333 and Nbre5 = 2 give 4.083, with Nombre2 = 0.333. Because the first
            ' quotient and Nbre5 are at least 0, Nombre1 is never below Nombre2 and the
            ' subtraction case can't go negative.
            Nombre1.Text = Math.Round(Nbre1 / Nbre2, 3) + Math.Round(Nbre3 / Nbre4, 3) + Nbre5.ToString
            Nombre2.Text = Math.Round(Nbre3 / Nbre4, 3)
            Nombre2.Visible = True

            ' operateur is 0 or 1 and chooses addition or subtraction.
            operateur = Int((1 - 0 + 1) * Rnd()) + 0
            If operateur = 0 Then
                ' The same numeric conversion gives the expected sum Nombre1 + Nombre2, for
                ' example 4.083 + 0.333 = 4.416.
                Tampon1Ok.Text = Math.Round(Nbre1 / Nbre2, 3) + Math.Round(Nbre3 / Nbre4, 3) + Nbre5.ToString + Math.Round(Nbre3 / Nbre4, 3)
                Signe.Text = "+"
            Else
                ' The text boxes are converted to numbers and subtracted, which leaves the first
                ' quotient plus Nbre5: 4.083 - 0.333 = 3.75.
                Tampon1Ok.Text = Math.Round(Nombre1.Text - Nombre2.Text, 3)
                Signe.Text = "-"
            End If


            ' operateur and Nbre1 to Nbre5 are reused as index holders now that the expected
            ' answer is stored.
            operateur = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            Nbre4 = ListView10.Items.Count
            Nbre1 = ListView11.Items.Count
            Nbre2 = ListView12.Items.Count
            Nbre3 = ListView13.Items.Count
            Nbre5 = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count


            operateur = Int((operateur - 0) * Rnd()) + 0
            y = Int((y - 0) * Rnd()) + 0
            z = Int((z - 0) * Rnd()) + 0
            k = Int((k - 0) * Rnd()) + 0
            x = Int((x - 0) * Rnd()) + 0
            Nbre4 = Int((Nbre4 - 0) * Rnd()) + 0
            Nbre1 = Int((Nbre1 - 0) * Rnd()) + 0
            Nbre2 = Int((Nbre2 - 0) * Rnd()) + 0
            Nbre3 = Int((Nbre3 - 0) * Rnd()) + 0
            Nbre5 = Int((Nbre5 - 0) * Rnd()) + 0
            r = Int((r - 0) * Rnd()) + 0
            u = Int((u - 0) * Rnd()) + 0

            QuestionAddition = ListView5.Items.Item(operateur) 'Je choisis la question

            QuestionAdditionN3 = ListView6.Items.Item(y) 'Je choisis la question

            QuestionMultiplication = ListView7.Items.Item(z) 'Je choisis la question

            QuestionMultiplicationN3 = ListView8.Items.Item(k) 'Je choisis la question

            QuestionSoustraction = ListView9.Items.Item(x) 'Je choisis la question

            QuestionSoustractionN3 = ListView10.Items.Item(Nbre4) 'Je choisis la question

            QuestionDivision = ListView11.Items.Item(Nbre1) 'Je choisis la question

            QuestionDivisionN3 = ListView12.Items.Item(Nbre2) 'Je choisis la question

            QuestionNombreDecimal = ListView13.Items.Item(Nbre3) 'Je choisis la question

            Nom = ListView16.Items.Item(u) 'Je choisis la question

            ' Prompt example: the text of column 0 followed by "4.083 + 0.333", with the spaces
            ' around the sign added here.
            OperationFait.Text = QuestionNombreDecimal.SubItems(0).Text & Nombre1.Text & " " & Signe.Text & " " & Nombre2.Text

            ' Level 2 uses a single answer box: Reponse2 is hidden and the two buttons are shown
            ' but disabled.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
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

        ' /**************************************************************************************************************************************
        ' ******* NIVEAU 3 *********************************************************************************************************************
        ' ****************************************************************************************************************************************/
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Nb1 As Integer
            Dim Nbre3 As Integer
            Dim Nbre4 As Integer
            Dim Nbre5 As Integer
            Dim Nbre6 As Integer
            Dim Operateur As Integer
            Randomize()

            ' Two independent fractions, Nbre3 / Nbre4 and Nbre5 / Nbre6, with the same ranges as
            ' the other levels.
            Nbre3 = Int((99 - 0 + 1) * Rnd()) + 0
            Nbre4 = Int((50 - 1 + 1) * Rnd()) + 1

            Nbre5 = Int((99 - 0 + 1) * Rnd()) + 0
            Nbre6 = Int((50 - 1 + 1) * Rnd()) + 1

            Operateur = Int((4 - 0 + 1) * Rnd()) + 0

            Nombre1.Text = Math.Round(Nbre3 / Nbre4, 3)
            Nombre2.Text = Math.Round(Nbre5 / Nbre6, 3)
            Nombre2.Visible = True
            ' The expected answer is the larger of the two rounded quotients: 37/8 = 4.625 against
            ' 9/2 = 4.5 gives 4.625, and equal values give that value.
            Tampon1Ok.Text = Math.Max(Math.Round(Nbre3 / Nbre4, 3), Math.Round(Nbre5 / Nbre6, 3))

            Nb1 = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            ' The fraction variables are reused as index holders after the answer is stored.
            Nbre6 = ListView10.Items.Count
            Nbre3 = ListView11.Items.Count
            Nbre4 = ListView12.Items.Count
            Nbre5 = ListView13.Items.Count
            Operateur = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count


            Nb1 = Int((Nb1 - 0) * Rnd()) + 0
            y = Int((y - 0) * Rnd()) + 0
            z = Int((z - 0) * Rnd()) + 0
            k = Int((k - 0) * Rnd()) + 0
            x = Int((x - 0) * Rnd()) + 0
            Nbre6 = Int((Nbre6 - 0) * Rnd()) + 0
            Nbre3 = Int((Nbre3 - 0) * Rnd()) + 0
            Nbre4 = Int((Nbre4 - 0) * Rnd()) + 0
            Nbre5 = Int((Nbre5 - 0) * Rnd()) + 0
            Operateur = Int((Operateur - 0) * Rnd()) + 0
            r = Int((r - 0) * Rnd()) + 0
            u = Int((u - 0) * Rnd()) + 0


            QuestionAddition = ListView5.Items.Item(Nb1) 'Je choisis la question

            QuestionAdditionN3 = ListView6.Items.Item(y) 'Je choisis la question

            QuestionMultiplication = ListView7.Items.Item(z) 'Je choisis la question

            QuestionMultiplicationN3 = ListView8.Items.Item(k) 'Je choisis la question

            QuestionSoustraction = ListView9.Items.Item(x) 'Je choisis la question

            QuestionSoustractionN3 = ListView10.Items.Item(Nbre6) 'Je choisis la question

            QuestionDivision = ListView11.Items.Item(Nbre3) 'Je choisis la question

            QuestionDivisionN3 = ListView12.Items.Item(Nbre4) 'Je choisis la question

            QuestionNombreDecimal = ListView13.Items.Item(Nbre5) 'Je choisis la question

            Nom = ListView16.Items.Item(u) 'Je choisis la question

            ' Columns 4 and 5 of the chosen row wrap the numbers: column 4, Nombre1, column 5,
            ' Nombre2, joined with no separators added.
            OperationFait.Text = QuestionNombreDecimal.SubItems(4).Text & Nombre1.Text & QuestionNombreDecimal.SubItems(5).Text & Nombre2.Text

            ' The same reset as level 2, except that Signe and Reponse2.Enabled are not set and
            ' keep their earlier values.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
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
