' Partial form class that sets up a decimal-number exercise when a level is picked in NiveauFait.
' For levels 0 to 2 it draws random operands, writes them into Nombre1 and Nombre2, and stores the
' expected result in hidden text boxes (Tampon1Ok, and for level 0 also Tampon2Ok). It then picks
' one random row from each of ListView5 to ListView16 into the Question* members and Nom, and
' builds the prompt in OperationFait from text columns of the chosen ListView13 row. Finally it
' resets the form for a new answer: feedback is hidden, answer boxes are cleared, the buttons and
' the level list are disabled, and Timer1 starts.
Partial Public Class C1DevoirDecimaux
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of these fields holds a random row index drawn on every level choice: i, p and o are
    ''' used only by level 0 (for ListView5, ListView10 and ListView13), while y, z, k, x and u are
    ''' drawn in all three levels for ListView6 to ListView9 and ListView16.
    ''' </summary>
    Dim i As Int32 'pour parcourir le dataset en cyclique
    Dim y As Int32 'pour parcourir le dataset en cyclique
    Dim z As Int32 'pour parcourir le dataset en cyclique
    Dim p As Int32 'pour parcourir le dataset en cyclique
    Dim q As Int32 'pour parcourir le dataset en cyclique
    Dim k As Int32 'pour parcourir le dataset en cyclique
    Dim o As Int32 'pour parcourir le dataset en cyclique
    Dim x As Int32 'pour parcourir le dataset en cyclique
    Dim r As Int32 'pour parcourir le dataset en cyclique
    Dim u As Int32 'pour parcourir le dataset en cyclique
    Dim m As Int32
    Dim n As Int32

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents Signe As System.Windows.Forms.Label
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndex 0, 1 or 2 chooses the level; the list is disabled once a level is set, so it
    ''' cannot fire again in the middle of a question.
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
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Only the third column of the first row is read, as the starting text for Chrono.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Tampon1Ok and Tampon2Ok receive the expected results and are hidden, so the answer sits in
    ''' the form without being shown.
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
    ''' The three level blocks are separate If tests on one SelectedIndex, so at most one runs; any
    ''' other index, such as -1 after the selection is cleared, changes nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        If NiveauFait.SelectedIndex = 0 Then
            ' Chrono is read from ListView4, so that list must hold at least one row with three
            ' columns or this line throws.
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Nombre1Niv1 As Int32 'première partie de l'opération
            Dim Nombre2Niv1 As Int32
            'choix des nombres
            Randomize()
            ' Rnd returns a value in [0, 1), so the dividend is 0 to 99 and the divisor 1 to 50,
            ' which means the division never divides by zero.
            Nombre1Niv1 = CInt(Int((100 * Rnd()) + 0))
            Nombre2Niv1 = CInt(Int((50 * Rnd()) + 1))
            ' The quotient is shown rounded to three decimals; for example, 7 / 3 is shown as
            ' 2.333.
            Nombre1.Text = Math.Round(Nombre1Niv1 / Nombre2Niv1, 3)

            ' The integer part of the quotient is kept apart; with 7 / 3 it is 2, and with a
            ' dividend of 0 both parts are 0.
            Me.Tampon1Ok.Text = Math.Floor(Nombre1Niv1 / Nombre2Niv1)
            ' The decimal part is the rounded quotient minus its floor, rounded again to three
            ' places so that no floating-point remainder is left; with 7 / 3 this is 2.333 - 2 =
            ' 0.333.
            Me.Tampon2Ok.Text = Math.Round(Math.Round(Nombre1Niv1 / Nombre2Niv1, 3) - Math.Floor(Nombre1Niv1 / Nombre2Niv1), 3)

            'choix des questions

            'récupération des premières lignes de chaque fichier dataset
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            ' The two operand variables are reused as list counts here, which is only harmless
            ' because Nombre1 and the Tampon boxes were filled above.
            Nombre1Niv1 = ListView11.Items.Count
            Nombre2Niv1 = ListView12.Items.Count
            o = ListView13.Items.Count
            q = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count
            'récupérations des premières questions

            i = CInt(Int((i * Rnd()) + 0))
            ' Int(count * Rnd()) gives an index from 0 to count - 1; with an empty list it still
            ' gives 0, so each ListView read below must hold at least one row.
            y = CInt(Int((y * Rnd()) + 0))
            z = CInt(Int((z * Rnd()) + 0))
            k = CInt(Int((k * Rnd()) + 0))
            x = CInt(Int((x * Rnd()) + 0))
            p = CInt(Int((p * Rnd()) + 0))
            Nombre1Niv1 = CInt(Int((Nombre1Niv1 * Rnd()) + 0))
            Nombre2Niv1 = CInt(Int((Nombre2Niv1 * Rnd()) + 0))
            o = CInt(Int((o * Rnd()) + 0))
            q = CInt(Int((q * Rnd()) + 0))
            r = CInt(Int((r * Rnd()) + 0))
            u = CInt(Int((u * Rnd()) + 0))


            ' The chosen rows are kept in the Question* members and Nom; the q and r draws are not
            ' read here.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(Nombre1Niv1)
            QuestionDivisionN3 = ListView12.Items(Nombre2Niv1)
            QuestionNombreDecimal = ListView13.Items(o)
            Nom = ListView16.Items(u)

            ' Level 0 builds its prompt from column 1 of the chosen ListView13 row followed by the
            ' single number.
            OperationFait.Text = QuestionNombreDecimal.SubItems(1).Text + Nombre1.Text
            ' Feedback and hidden fields from a previous question are cleared, so a new question
            ' never shows the last result.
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
            ' The level list stays locked until other code enables it again.
            NiveauFait.Enabled = False
            Reponse2.Visible = True
            Reponse.Visible = True
            Reponse2.Enabled = True
            'effacer reponse
            ReponseOk.Text = ""
            ' All four answer boxes are emptied, so a new question starts with nothing typed and
            ' nothing checked.
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If
        ' Level 1 asks for a sum or a difference of two decimals.
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Nombre1Niv2 As Int32 'première partie de l'opération
            Dim Nombre2Niv2 As Int32
            Dim Nombre3Niv2 As Int32
            Dim Nombre4Niv2 As Int32
            Dim Nombre5Niv2 As Int32
            ' This local Signe hides the Signe label, so the label is reached through Me.Signe
            ' below.
            Dim Signe As Int32
            'choix des nombres
            Randomize()
            Nombre1Niv2 = CInt(Int((100 * Rnd()) + 0))
            Nombre2Niv2 = CInt(Int((50 * Rnd()) + 1))
            Nombre3Niv2 = CInt(Int((100 * Rnd()) + 0))
            Nombre4Niv2 = CInt(Int((50 * Rnd()) + 1))
            ' This whole number runs from 0 to 4.
            Nombre5Niv2 = CInt(Int((5 * Rnd()) + 0))
            ' With a String operand, + here turns the string back into a number and adds it.
            ' Nombre1 is therefore r1 + r2 + n5, as in 3.5 + 0.25 + 3 = 6.75 for 7/2, 1/4 and 3.
            Nombre1.Text = Math.Round(Nombre1Niv2 / Nombre2Niv2, 3) + Math.Round(Nombre3Niv2 / Nombre4Niv2, 3) + Nombre5Niv2.ToString
            Nombre2.Text = Math.Round(Nombre3Niv2 / Nombre4Niv2, 3)
            Nombre2.Visible = True
            'choix du signe
            Signe = CInt(Int((2 * Rnd()) + 0))
            If Signe = 0 Then
                ' The addition result is Nombre1 plus Nombre2, computed again from the same parts;
                ' in the example this is 6.75 + 0.25 = 7.
                Me.Tampon1Ok.Text = Math.Round(Nombre1Niv2 / Nombre2Niv2, 3) + Math.Round(Nombre3Niv2 / Nombre4Niv2, 3) + Nombre5Niv2.ToString + Math.Round(Nombre3Niv2 / Nombre4Niv2, 3)
                Me.Signe.Text = "+"
            Else
                ' Both texts are turned into numbers before subtracting, so 6.75 - 0.25 = 6.5.
                ' Because Nombre1 already contains Nombre2, the difference is r1 + n5 and is never
                ' negative.
                Me.Tampon1Ok.Text = Math.Round(Me.Nombre1.Text - Me.Nombre2.Text, 3)
                Me.Signe.Text = "-"
            End If

            'choix des questions

            'récupération des premières lignes de chaque fichier dataset
            Signe = ListView5.Items.Count
            ' Signe and the operand variables are now reused as row counts and indexes, after the
            ' sign label and Tampon1Ok have been set.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            Nombre4Niv2 = ListView10.Items.Count
            Nombre1Niv2 = ListView11.Items.Count
            Nombre2Niv2 = ListView12.Items.Count
            Nombre3Niv2 = ListView13.Items.Count
            Nombre5Niv2 = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count
            'récupérations des premières questions
            Signe = CInt(Int((Signe * Rnd()) + 0))
            y = CInt(Int((y * Rnd()) + 0))
            z = CInt(Int((z * Rnd()) + 0))
            k = CInt(Int((k * Rnd()) + 0))
            x = CInt(Int((x * Rnd()) + 0))
            Nombre4Niv2 = CInt(Int((Nombre4Niv2 * Rnd()) + 0))
            Nombre1Niv2 = CInt(Int((Nombre1Niv2 * Rnd()) + 0))
            Nombre2Niv2 = CInt(Int((Nombre2Niv2 * Rnd()) + 0))
            Nombre3Niv2 = CInt(Int((Nombre3Niv2 * Rnd()) + 0))
            Nombre5Niv2 = CInt(Int((Nombre5Niv2 * Rnd()) + 0))
            r = CInt(Int((r * Rnd()) + 0))
            u = CInt(Int((u * Rnd()) + 0))

            QuestionAddition = ListView5.Items(Signe)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(Nombre4Niv2)
            QuestionDivision = ListView11.Items(Nombre1Niv2)
            QuestionDivisionN3 = ListView12.Items(Nombre2Niv2)
            QuestionNombreDecimal = ListView13.Items(Nombre3Niv2)
            Nom = ListView16.Items(u)

            ' Level 1 uses column 0 of the ListView13 row, then the first number, the sign and the
            ' second number, separated by spaces.
            OperationFait.Text = QuestionNombreDecimal.SubItems(0).Text + Nombre1.Text + " " + Me.Signe.Text + " " + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' In level 1 only Reponse is shown, so the answer goes in one box.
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
            'effacer reponse
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If
        ' Level 2 asks which of two decimals is larger.
        If NiveauFait.SelectedIndex = 2 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Dim Nombre1Niv3 As Int32 'première partie de l'opération
            Dim Nombre2Niv3 As Int32
            Dim Nombre3Niv3 As Int32
            Dim Nombre4Niv3 As Int32
            Dim Nombre5Niv3 As Int32
            Dim IndexAdditionNiv3 As Int32
            'choix des nombres
            Randomize()
            Nombre1Niv3 = CInt(Int((100 * Rnd()) + 0))
            Nombre2Niv3 = CInt(Int((50 * Rnd()) + 1))
            Nombre3Niv3 = CInt(Int((100 * Rnd()) + 0))
            Nombre4Niv3 = CInt(Int((50 * Rnd()) + 1))
            Nombre5Niv3 = CInt(Int((5 * Rnd()) + 0))
            Nombre1.Text = Math.Round(Nombre1Niv3 / Nombre2Niv3, 3)
            Nombre2.Text = Math.Round(Nombre3Niv3 / Nombre4Niv3, 3)
            Nombre2.Visible = True
            ' The expected answer is the larger rounded quotient; for 7/2 and 1/4 it is 3.5, and
            ' when the two are equal it is that shared value.
            Me.Tampon1Ok.Text = Math.Max(Math.Round(Nombre1Niv3 / Nombre2Niv3, 3), Math.Round(Nombre3Niv3 / Nombre4Niv3, 3))

            'choix des questions

            'récupération des premières lignes de chaque fichier dataset
            IndexAdditionNiv3 = ListView5.Items.Count
            ' As in the other levels, the operand variables are reused as counts only after
            ' Tampon1Ok holds the answer.
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            Nombre4Niv3 = ListView10.Items.Count
            Nombre1Niv3 = ListView11.Items.Count
            Nombre2Niv3 = ListView12.Items.Count
            Nombre3Niv3 = ListView13.Items.Count
            Nombre5Niv3 = ListView14.Items.Count
            r = ListView15.Items.Count
            u = ListView16.Items.Count
            'récupérations des premières questions
            IndexAdditionNiv3 = CInt(Int((IndexAdditionNiv3 * Rnd()) + 0))
            y = CInt(Int((y * Rnd()) + 0))
            z = CInt(Int((z * Rnd()) + 0))
            k = CInt(Int((k * Rnd()) + 0))
            x = CInt(Int((x * Rnd()) + 0))
            Nombre4Niv3 = CInt(Int((Nombre4Niv3 * Rnd()) + 0))
            Nombre1Niv3 = CInt(Int((Nombre1Niv3 * Rnd()) + 0))
            Nombre2Niv3 = CInt(Int((Nombre2Niv3 * Rnd()) + 0))
            Nombre3Niv3 = CInt(Int((Nombre3Niv3 * Rnd()) + 0))
            Nombre5Niv3 = CInt(Int((Nombre5Niv3 * Rnd()) + 0))
            r = CInt(Int((r * Rnd()) + 0))
            u = CInt(Int((u * Rnd()) + 0))

            QuestionAddition = ListView5.Items(IndexAdditionNiv3)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(Nombre4Niv3)
            QuestionDivision = ListView11.Items(Nombre1Niv3)
            QuestionDivisionN3 = ListView12.Items(Nombre2Niv3)
            QuestionNombreDecimal = ListView13.Items(Nombre3Niv3)
            Nom = ListView16.Items(u)

            ' Columns 4 and 5 of the chosen ListView13 row are placed before the first and second
            ' numbers to form the comparison prompt.
            OperationFait.Text = QuestionNombreDecimal.SubItems(4).Text + Nombre1.Text + QuestionNombreDecimal.SubItems(5).Text + Nombre2.Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            ' As in level 1, the second answer box is hidden and a single answer is expected.
            Reponse2.Visible = False
            Reponse.Visible = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            'effacer reponse
            ReponseOk.Text = ""
            ' All answer boxes are cleared here as well, including the hidden Reponse2.
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If
    End Sub
End Class
