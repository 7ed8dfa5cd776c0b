' Generates a random algebra exercise whenever a level is picked in NiveauFait, and puts the
' expected answer in Tampon1Ok. All three levels follow one pattern. Each starts Timer1, seeds
' Chrono and draws four coefficients from 0 to 49, each with a random sign. It names the
' expression P, Q or F, writes it into TextBox1 and writes the prompt into OperationFait. Level 0
' asks to reduce an expression in x and y, level 1 to evaluate it at random x and y, and level 2
' to reduce a product of two terms. Each branch ends by clearing the feedback and answer boxes and
' locking NiveauFait.
Partial Public Class C1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    Private y As Integer
    Private x As Integer

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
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


    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        ' Each sign array has three slots, but only slots 0 and 1 receive "-" and "+". The later
        ' draws of 0 or 1 only reach those two filled slots.
        Dim Operation(2), nbre1(2), Operation2(2), nbre2(2) As String

        Dim rnd1, rnd2, rnd3, rnd4, indice1, indice2, indice3, indice4, indiceOperation, varnd1, r1, r2 As Integer

        ' AUne gets the names P, Q and F in slots 0 to 2, matching the 0 to 2 range of
        ' indiceOperation.
        Dim AUne(3), Operande1, Operande2, Operande3, Operande4, ValeurPossiblexx, ValeurPossibley, ValeurPossiblexy, Deuxiemetampon As String

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()

            ' Chrono starts from the text in the third column of ListView4's first row. That row
            ' and column must exist, or the indexer throws.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()

            ' The index variables are still 0 here, since Integer locals start at zero, so these
            ' writes land in slots 0 and 1. They must run before the indices are redrawn below;
            ' otherwise a drawn 1 would leave slot 0 as Nothing.
            Operation(indice1 + 0) = "-"
            Operation(indice1 + 1) = "+"

            nbre1(indice2 + 0) = "-"
            nbre1(indice2 + 1) = "+"

            Operation2(indice3 + 0) = "-"
            Operation2(indice3 + 1) = "+"

            ' nbre2 is filled through indice3, which is also still 0, so it gets the same two
            ' slots.
            nbre2(indice3 + 0) = "-"
            nbre2(indice3 + 1) = "+"

            AUne(indiceOperation + 0) = "P"
            AUne(indiceOperation + 1) = "Q"
            AUne(indiceOperation + 2) = "F"

            Randomize()
            ' Rnd returns a value at least 0 and below 1, so Int(50 * Rnd()) gives a whole number
            ' from 0 to 49. These are the magnitudes of the four coefficients.
            rnd1 = Int(50 * Rnd() + 0)
            rnd2 = Int(50 * Rnd() + 0)
            rnd3 = Int(50 * Rnd() + 0)
            rnd4 = Int(50 * Rnd() + 0)

            ' r1 and r2 are used only by level 1, as the values of x and y.
            r1 = Int(50 * Rnd() + 0)
            r2 = Int(50 * Rnd() + 0)

            'Detection des operations d'addition et soustraction
            indice1 = indice1 + 1  '   donne 1
            ' Each sign index becomes 0 or 1, choosing "-" or "+" for one coefficient
            ' independently of the other three.
            indice1 = Int(2 * Rnd() + 0)
            indice2 = indice2 + 1  '   donne 1
            indice2 = Int(2 * Rnd() + 0)
            indice3 = indice3 + 1
            indice3 = Int(2 * Rnd() + 0)
            indice4 = indice4 + 1
            indice4 = Int(2 * Rnd() + 0)

            indiceOperation = indiceOperation + 1
            ' Int(3 * Rnd()) gives 0, 1 or 2, which names the expression P, Q or F.
            indiceOperation = Int(3 * Rnd() + 0)

            ' Operande2 to Operande4 put a space between sign and digits for display, as in "- 5",
            ' while Operande1 keeps them together.
            Operande1 = Operation(indice1) + rnd1.ToString
            Operande2 = nbre1(indice2) + " " + rnd2.ToString
            Operande3 = Operation2(indice3) + " " + rnd3.ToString
            Operande4 = nbre2(indice4) + " " + rnd4.ToString

            ' These strings hold the same signed coefficients without a space, such as "-5", so
            ' that Int can read them back as numbers for the expected answer.
            ValeurPossiblexx = Operation(indice1) + rnd1.ToString
            ValeurPossibley = nbre1(indice2) + rnd2.ToString
            ValeurPossiblexy = Operation2(indice3) + rnd3.ToString
            Deuxiemetampon = nbre2(indice4) + rnd4.ToString

            ' A leading "+" is dropped from the first term. With +12, -5, +3 and +7 the text reads
            ' "P = 12x - 5y + 3x + 7y", while a negative first term shows as "-12x".
            If Operation(indice1) = "+" Then
                TextBox1.Text = AUne(indiceOperation).ToString + " = " + rnd1.ToString + "x " + Operande2.ToString + "y " + Operande3.ToString + "x " + Operande4.ToString + "y"
            Else
                TextBox1.Text = AUne(indiceOperation).ToString + " = " + Operande1.ToString + "x " + Operande2.ToString + "y " + Operande3.ToString + "x " + Operande4.ToString + "y"
            End If

            ' The level 0 prompt asks the pupil to reduce the expression shown in TextBox1.
            OperationFait.Text = "Réduire l'expression de " + AUne(indiceOperation).ToString + " Suivant : " + TextBox1.Text
            If Operation(indice1) = "+" Then
            Else
            End If

            ' For the expected answer, the x terms and the y terms are summed separately. Example:
            ' +12x -5y +3x +7y gives 15x and 2y, so "P = 15x+2y". A y sum of -8 is written as
            ' "-8y" through Math.Abs. A y sum of exactly 0 is written "+0y", as a 0 x sum is
            ' written "0x".
            If Int(ValeurPossibley) + Int(Deuxiemetampon) < 0 Then
                Tampon1Ok.Text = AUne(indiceOperation).ToString + " = " + (Int(ValeurPossiblexx) + Int(ValeurPossiblexy)).ToString + "x" + "-" + Math.Abs(Int(Int(ValeurPossibley) + Int(Deuxiemetampon))).ToString + "y"
            Else
                Tampon1Ok.Text = AUne(indiceOperation).ToString + " = " + (Int(ValeurPossiblexx) + Int(ValeurPossiblexy)).ToString + "x" + "+" + Int(Int(ValeurPossibley) + Int(Deuxiemetampon)).ToString + "y"
            End If


            ' Hides the success and failure images and labels and the time-out label, so nothing
            ' from the previous question stays on screen.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Nombre2.Visible = True

            ' The boxes holding the expected result stay hidden while the question is open.
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False

            masquer.Visible = False

            ' Reponse is open for input while both buttons start disabled. NiveauFait is disabled,
            ' so another level can't be drawn until it is enabled again.
            Reponse.Enabled = True

            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""

        End If


        ' Level 1 draws its values exactly as level 0 does; only the prompt and the expected
        ' result differ.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()

            ' Chrono is reseeded from the same ListView4 cell as in level 0.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Operation(indice1 + 0) = "-"
            Operation(indice1 + 1) = "+"

            nbre1(indice2 + 0) = "-"
            nbre1(indice2 + 1) = "+"

            Operation2(indice3 + 0) = "-"
            Operation2(indice3 + 1) = "+"

            nbre2(indice3 + 0) = "-"
            nbre2(indice3 + 1) = "+"

            AUne(indiceOperation + 0) = "P"
            AUne(indiceOperation + 1) = "Q"
            AUne(indiceOperation + 2) = "F"

            Randomize()
            rnd1 = Int(50 * Rnd() + 0)
            rnd2 = Int(50 * Rnd() + 0)
            rnd3 = Int(50 * Rnd() + 0)
            rnd4 = Int(50 * Rnd() + 0)

            r1 = Int(50 * Rnd() + 0)
            r2 = Int(50 * Rnd() + 0)

            'Detection des operations d'addition et soustraction
            indice1 = indice1 + 1  '   donne 1
            indice1 = Int(2 * Rnd() + 0)
            indice2 = indice2 + 1  '   donne 1
            indice2 = Int(2 * Rnd() + 0)
            indice3 = indice3 + 1
            indice3 = Int(2 * Rnd() + 0)
            indice4 = indice4 + 1
            indice4 = Int(2 * Rnd() + 0)

            indiceOperation = indiceOperation + 1
            indiceOperation = Int(3 * Rnd() + 0)

            Operande1 = Operation(indice1) + rnd1.ToString
            Operande2 = nbre1(indice2) + " " + rnd2.ToString
            Operande3 = Operation2(indice3) + " " + rnd3.ToString
            Operande4 = nbre2(indice4) + " " + rnd4.ToString

            ValeurPossiblexx = Operation(indice1) + rnd1.ToString
            ValeurPossibley = nbre1(indice2) + rnd2.ToString
            ValeurPossiblexy = Operation2(indice3) + rnd3.ToString
            Deuxiemetampon = nbre2(indice4) + rnd4.ToString

            If Operation(indice1) = "+" Then
                TextBox1.Text = AUne(indiceOperation).ToString + " = " + rnd1.ToString + "x " + Operande2.ToString + "y " + Operande3.ToString + "x " + Operande4.ToString + "y"
            Else
                TextBox1.Text = AUne(indiceOperation).ToString + " = " + Operande1.ToString + "x " + Operande2.ToString + "y " + Operande3.ToString + "x " + Operande4.ToString + "y"
            End If

            ' The prompt gives the drawn values r1 for x and r2 for y, each from 0 to 49.
            OperationFait.Text = "Calculer la valeur de " + AUne(indiceOperation).ToString + " pour x = " + r1.ToString + " et y = " + r2.ToString + " : " + TextBox1.Text

            If Int(ValeurPossibley) + Int(Deuxiemetampon) < 0 Then

            ElseIf Int(ValeurPossibley) + Int(Deuxiemetampon) > 0 Then
            End If

            If Int(Int(ValeurPossibley) + Int(Deuxiemetampon)) < 0 Then
            Else
            End If

            ' The x coefficients and the y coefficients are summed first, then multiplied by r1
            ' and r2. With +12, -5, +3, +7, r1 = 4 and r2 = 10: (12 + 3) * 4 + (-5 + 7) * 10 = 80,
            ' stored as the text "80".
            Tampon1Ok.Text = Int((Int(ValeurPossiblexx) + Int(ValeurPossiblexy)) * r1) + Int(Int(Int(ValeurPossibley) + Int(Deuxiemetampon)) * r2)

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            ' Unlike level 0, this branch makes both buttons visible and also clears Reponse2 and
            ' Reponse2Ok.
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


        ' Level 2 draws the same four signed values but builds its expression only from the first
        ' two, rnd1 and rnd2 with their signs.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()

            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Randomize()
            Operation(indice1 + 0) = "-"
            Operation(indice1 + 1) = "+"

            nbre1(indice2 + 0) = "-"
            nbre1(indice2 + 1) = "+"

            Operation2(indice3 + 0) = "-"
            Operation2(indice3 + 1) = "+"

            nbre2(indice3 + 0) = "-"
            nbre2(indice3 + 1) = "+"

            AUne(indiceOperation + 0) = "P"
            AUne(indiceOperation + 1) = "Q"
            AUne(indiceOperation + 2) = "F"

            Randomize()
            rnd1 = Int(50 * Rnd() + 0)
            rnd2 = Int(50 * Rnd() + 0)
            rnd3 = Int(50 * Rnd() + 0)
            rnd4 = Int(50 * Rnd() + 0)

            r1 = Int(50 * Rnd() + 0)
            r2 = Int(50 * Rnd() + 0)
            'Detection des operations d'addition et soustraction
            indice1 = indice1 + 1  '   donne 1
            indice1 = Int(2 * Rnd() + 0)
            indice2 = indice2 + 1  '   donne 1
            indice2 = Int(2 * Rnd() + 0)
            indice3 = indice3 + 1
            indice3 = Int(2 * Rnd() + 0)
            indice4 = indice4 + 1
            indice4 = Int(2 * Rnd() + 0)

            indiceOperation = indiceOperation + 1
            indiceOperation = Int(3 * Rnd() + 0)

            varnd1 = varnd1 + 1
            ' varnd1 is 0 or 1 and decides whether the second factor uses the same letter a or the
            ' letter b.
            varnd1 = Int(2 * Rnd() + 0)
            Operande1 = Operation(indice1) + rnd1.ToString
            Operande2 = nbre1(indice2) + " " + rnd2.ToString
            Operande3 = Operation2(indice3) + " " + rnd3.ToString
            Operande4 = nbre2(indice4) + " " + rnd4.ToString

            ValeurPossiblexx = Operation(indice1) + rnd1.ToString
            ValeurPossibley = nbre1(indice2) + rnd2.ToString
            ValeurPossiblexy = Operation2(indice3) + rnd3.ToString
            Deuxiemetampon = nbre2(indice4) + rnd4.ToString

            ' When varnd1 is 1 both factors are in a, so the answer is in a²; otherwise the
            ' factors are a and b, so the answer is in ab.
            If varnd1 = 1 Then
                If Operation(indice1) = "+" Then
                    ' The second factor always shows its sign inside parentheses. For example, +6
                    ' and -4 read "F = 6a x (-4)a".
                    TextBox1.Text = AUne(indiceOperation).ToString + " = " + rnd1.ToString + "a x (" + ValeurPossibley.ToString + ")a"
                Else
                    ' A negative first coefficient keeps its minus sign, as in "-6a x (+4)a".
                    TextBox1.Text = AUne(indiceOperation).ToString + " = " + ValeurPossiblexx.ToString + "a x (" + ValeurPossibley.ToString + ")a"
                End If
                OperationFait.Text = "Réduire l'expression de " + AUne(indiceOperation).ToString + " suivant :" + TextBox1.Text

                If Operation(indice1) = "+" Then
                Else
                End If

                ' The coefficient is the product of the two signed values: "+6" and "-4" give "F =
                ' -24a²". If either magnitude is 0, the result is "0a²".
                Tampon1Ok.Text = AUne(indiceOperation).ToString + " = " + (Int(ValeurPossiblexx) * Int(ValeurPossibley)).ToString + "a²"

            Else
                If Operation(indice1) = "+" Then
                    ' Same layout as above, but the second factor carries b, for example "Q = 3a x
                    ' (-7)b".
                    TextBox1.Text = AUne(indiceOperation).ToString + " = " + rnd1.ToString + "a x (" + ValeurPossibley.ToString + ")b"
                Else
                    TextBox1.Text = AUne(indiceOperation).ToString + " = " + ValeurPossiblexx.ToString + "a x (" + ValeurPossibley.ToString + ")b"
                End If
                OperationFait.Text = "Réduire l'expression de " + AUne(indiceOperation).ToString + " suivant : " + TextBox1.Text

                If Operation(indice1) = "+" Then
                Else
                End If

                ' Two negatives multiply to a positive: "-3" and "-7" give "Q = 21ab".
                Tampon1Ok.Text = AUne(indiceOperation).ToString + " = " + (Int(ValeurPossiblexx) * Int(ValeurPossibley)).ToString + "ab"
            End If

            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True

            ' As in the other levels, the buttons start disabled and the level can't be changed
            ' until NiveauFait is enabled again.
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
