''' <summary>
''' Runs a timed algebra drill on one form. Choosing a mode in choix, or pressing BtnOperation,
''' draws random signed coefficients and builds one exercise: collecting like terms in x and y,
''' evaluating that reduced expression at given x and y, or multiplying two monomials. Each
''' generation writes the question to TextBox1 and reduire, keeps the worked step in Tampon1 (plus
''' Tampon2 in the evaluation mode) and keeps the expected answer in Tampon1Ok, all hidden since
''' Load. BtnReponse then compares the player's text in Reponse1 with Tampon1Ok, copies the steps
''' into TextBox2 and TextBox3 and stops Timer1, while Timer1_Tick counts Chrono down from 180 and
''' locks Reponse1 at 0. The handlers share no fields, only these controls, so an exercise must be
''' generated before an answer check compares against anything meaningful.
''' </summary>
Public Class FC1CalculeLitteral

    ''' <summary>
    ''' Puts the form in its starting state before any mode is chosen: result images and texts are
    ''' hidden, the hidden buffers are hidden too, the answer box is enabled and every output box is
    ''' emptied.
    ''' </summary>
    Private Sub FC1CalculeLitteral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown only starts once a mode is chosen.
        Chrono.Text = "180"
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        ' Tampon1, Tampon2 and Tampon1Ok hold the worked steps and the expected answer; nothing in
        ' this form makes them visible again, and BtnReponse_Click is the only handler that reads
        ' them, copying them into visible boxes.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False
        ' Both buttons are usable from the start, but with index 0 selected every branch in their
        ' handlers is skipped, so clicks do nothing until a real mode is picked.
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse1.Enabled = True
        masquer.Visible = True
        masquer2.Visible = True
        Chrono.Visible = True
        ' Every generation branch below clears this same group of boxes again before writing a new
        ' exercise, so old steps never stay next to a new question.
        Reponse1Ok.Text = ""
        Reponse1.Text = ""
        Tampon1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""


        ' ----------------------------------------------------tableau des operations-------------------------------------
        Dim operationsdebut, operationreponse, operationbase As String
        ' Item order is significant: all handlers branch on SelectedIndex, so index 0 is a
        ' placeholder that builds nothing, 1 is collecting like terms, 2 is evaluating at given x
        ' and y, and 3 is the monomial product. Reordering these items changes which exercise each
        ' entry produces.
        operationsdebut = "Choice"
        operationbase = "Addition and subtraction"
        operationreponse = "Calculate a nuemric value"
        Dim operationreduire As String = "Multiplication"
        choix.Items.AddRange(New String() {operationsdebut, operationbase, operationreponse, operationreduire})

        ' Moving the selection to index 0 raises choix_SelectedIndexChanged, which matches none of
        ' its three branches, so the form opens with no exercise and Timer1 not started.
        choix.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Builds a fresh exercise for the mode just selected. BtnOperation_Click repeats this body
    ''' with the same text formats, so any change to a question, step or answer format here must be
    ''' made there too, or the two ways of starting an exercise will produce answers in different
    ''' forms.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        'définition des différentes étapes du calcul
        Dim operation1partie1, operation1partie2, operation1partie3, operation1partie4 As String
        Dim operation2partie1, operation2partie2, operation2partie3, operation2partie4 As String

        ' v1a, v2a, v1b and v2b are the four coefficient magnitudes; v3 and v4 are the x and y
        ' values substituted in mode 2. Each is drawn from 0 to 49.
        Dim v1a, v2a, v1b, v2b, v3, v4 As Integer
        ' These locals start at 0, which is what lets the table fills below write Indice + 0 and
        ' Indice + 1 into slots 0 and 1 before any index has been drawn.
        Dim IndiceTableauOperationDebut, IndiceTableauOperationReponse, IndiceTableauPartieOperation, IndiceTableauReduire, IndiceTableauOperationEncours, IndiceTableauOperationReduire As Integer
        ' VB array sizes are upper bounds, so the sign tables have slots 0 to 2 and TableauReduire
        ' has 0 to 3. Only slots 0 and 1 of the sign tables and 0 to 2 of TableauReduire are
        ' filled, and the random indices drawn below stay inside those ranges.
        Dim TableauOperationDebut(2), TableauOperationReponse(2), TableauPartieOperation(2), TableauOperationReduire(2), TableauReduire(3) As String

        ' ----------------------------------------- si choix de l'opération dans la comboBox-------------------------------------
        If choix.SelectedIndex = 1 Then
            '  ----------------------------------------------- Timer1-----------------------------------------
            Timer1.Start()

            ' ----------------------------------- valeur initiale----------------------------------------------------------------------------
            Chrono.Text = "180"
            ' Reset for a new exercise: success and failure marks from a previous round are
            ' hidden, Reponse1 is enabled again, and Chrono gets the full 180 just after Timer1
            ' starts, so a timer still running from the last round simply continues from the new
            ' value.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            masquer.Visible = False
            ' Modes 1 and 3 leave masquer2 visible; only mode 2 hides it.
            masquer2.Visible = True
            Chrono.Visible = True
            Reponse1Ok.Text = ""
            ' Tampon1 is cleared here but Tampon2 is not; in modes 1 and 3 the answer check never
            ' reads Tampon2, so its old content is not shown there.
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            ' ------------------------------------ Initialisation des tableaux et valeurs à tirer au sort---------------------------------------------------------
            Randomize()
            ' Each sign table holds '-' in slot 0 and '+' in slot 1, so a drawn index of 0 or 1
            ' picks one of the two signs.
            TableauOperationDebut(IndiceTableauOperationDebut + 0) = "-"
            TableauOperationDebut(IndiceTableauOperationDebut + 1) = "+"

            TableauOperationReponse(IndiceTableauOperationReponse + 0) = "-"
            TableauOperationReponse(IndiceTableauOperationReponse + 1) = "+"

            TableauPartieOperation(IndiceTableauOperationEncours + 0) = "-"
            TableauPartieOperation(IndiceTableauOperationEncours + 1) = "+"

            ' This table is filled through IndiceTableauOperationEncours, which is still 0 at this
            ' point, so it gets the same '-' then '+' layout as the other three.
            TableauOperationReduire(IndiceTableauOperationEncours + 0) = "-"
            TableauOperationReduire(IndiceTableauOperationEncours + 1) = "+"


            ' The letter that names the expression in the question, step and answer: P, Q or F.
            TableauReduire(IndiceTableauReduire + 0) = "P"
            TableauReduire(IndiceTableauReduire + 1) = "Q"
            TableauReduire(IndiceTableauReduire + 2) = "F"
            '-----------------------------------------------------------------------------------------------------

            Randomize()
            ' Int(50 * Rnd()) floors a value in [0, 50), giving a whole number from 0 to 49. The
            ' sign is chosen separately, so a signed coefficient ranges from -49 to 49, and 0 can
            ' occur and is printed as it is, e.g. '+ 0y'.
            v1a = Int(50 * Rnd() + 0)

            v2a = Int(50 * Rnd() + 0)

            v1b = Int(50 * Rnd() + 0)

            v2b = Int(50 * Rnd() + 0)

            ' v3 and v4 are drawn in every mode, but only mode 2 substitutes them for x and y.
            v3 = Int(50 * Rnd() + 0)

            v4 = Int(50 * Rnd() + 0)



            ' Only the Rnd draw on the following line decides each index: Int(2 * Rnd()) is 0 or
            ' 1, selecting '-' or '+' from a sign table.
            IndiceTableauOperationDebut = IndiceTableauOperationDebut + 1
            IndiceTableauOperationDebut = Int(2 * Rnd() + 0)

            IndiceTableauOperationReponse = IndiceTableauOperationReponse + 1
            IndiceTableauOperationReponse = Int(2 * Rnd() + 0)

            IndiceTableauOperationEncours = IndiceTableauOperationEncours + 1
            IndiceTableauOperationEncours = Int(2 * Rnd() + 0)

            IndiceTableauPartieOperation = IndiceTableauPartieOperation + 1
            IndiceTableauPartieOperation = Int(2 * Rnd() + 0)

            IndiceTableauReduire = IndiceTableauReduire + 1
            ' Int(3 * Rnd()) yields 0, 1 or 2, so the expression is named P, Q or F.
            IndiceTableauReduire = Int(3 * Rnd() + 0)

            '------------------------------------------------------ Opéraion------------------------------------------
            'preparation des différentes étapes de l'opération

            operation1partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            ' Each signed coefficient gets two text forms. The operation1 parts put a space after
            ' the sign for display, e.g. '- 5', and operation1partie1 has none because it opens
            ' the expression; the operation2 parts keep sign and digits joined, e.g. '-5', so Int
            ' can read them back as numbers for the answer.
            operation1partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & " " & v2a.ToString
            operation1partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & " " & v1b.ToString
            ' The fourth term takes its sign from IndiceTableauPartieOperation while the third
            ' uses IndiceTableauOperationEncours, so all four terms get separately drawn signs.
            operation1partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & " " & v2b.ToString

            ' These unspaced forms feed every calculation below: Int turns '-12' into -12 and '+7'
            ' into 7.
            operation2partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation2partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & v2a.ToString
            operation2partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & v1b.ToString
            operation2partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & v2b.ToString

            'voeillez les Conversions avec "int", s'il y a "int" ça correspond à quelque chose mais pas "number" ça correspond à une case dans un tableau

            reduire.Text = "Reduce the expression of " & TableauReduire(IndiceTableauReduire).ToString & " below"

            'operation dans le haut de page
            If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                ' A leading '+' is dropped so the question reads 'P = 12x - 5y + 7x - 3y' instead
                ' of starting with '+12x'; when the first sign is '-', operation1partie1 keeps it,
                ' e.g. 'P = -12x - 5y + 7x - 3y'.
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            Else
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation1partie1.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            End If

            'operation dans le tampon
            If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                ' The worked step regroups like terms, both x terms first and then both y terms:
                ' with the first example above it becomes 'P = 12x + 7x - 5y - 3y'.
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x " & operation1partie3.ToString & "x " & operation1partie2.ToString & "y " & operation1partie4.ToString & "y"
            Else
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation1partie1.ToString & "x " & operation1partie3.ToString & "x " & operation1partie2.ToString & "y " & operation1partie4.ToString & "y"
            End If

            'operation réponse finale
            If Int(operation2partie2) + Int(operation2partie4) < 0 Then
                ' The expected answer adds the two x coefficients and the two y coefficients.
                ' Example: parts '-12', '-5', '+7', '-3' give x = -12 + 7 = -5 and y = -5 + -3 =
                ' -8, so this branch writes 'P = -5x - 8y', printing the absolute value after a
                ' spaced minus.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x - " & Math.Abs(Int(Int(operation2partie2) + Int(operation2partie4))).ToString & "y"
            ElseIf Int(operation2partie2) + Int(operation2partie4) > 0 Then
                ' A positive y sum follows ' + ', e.g. 'P = -5x + 8y'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x + " & Int(Int(operation2partie2) + Int(operation2partie4)).ToString & "y"
            Else
                ' A y sum of exactly 0 drops the y term, but the x coefficient is always printed
                ' as computed, even '0x' or '1x', and the player has to type it that way to match.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x"
            End If
        End If

        ' ----------------------------------------- si choix 2 dans la comboBox-------------------------------------
        If choix.SelectedIndex = 2 Then
            '  ----------------------------------------------- Timer1-----------------------------------------
            Timer1.Start()

            ' ----------------------------------- valeur initiale----------------------------------------------------------------------------
            Chrono.Text = "180"
            ' Mode 2 resets the same controls as mode 1, so a previous result never stays visible
            ' on the new question.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            masquer.Visible = False
            ' This is the one mode that hides masquer2; the other two keep it visible.
            masquer2.Visible = False
            Chrono.Visible = True
            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            ' ------------------------------------ Initialisation des tableaux et valeurs à tirer au sort---------------------------------------------------------
            Randomize()
            ' The sign and name tables are locals, so they are rebuilt on every call with the same
            ' layout as in mode 1.
            TableauOperationDebut(IndiceTableauOperationDebut + 0) = "-"
            TableauOperationDebut(IndiceTableauOperationDebut + 1) = "+"

            TableauOperationReponse(IndiceTableauOperationReponse + 0) = "-"
            TableauOperationReponse(IndiceTableauOperationReponse + 1) = "+"

            TableauPartieOperation(IndiceTableauOperationEncours + 0) = "-"
            TableauPartieOperation(IndiceTableauOperationEncours + 1) = "+"

            TableauOperationReduire(IndiceTableauOperationEncours + 0) = "-"
            TableauOperationReduire(IndiceTableauOperationEncours + 1) = "+"


            TableauReduire(IndiceTableauReduire + 0) = "P"
            TableauReduire(IndiceTableauReduire + 1) = "Q"
            TableauReduire(IndiceTableauReduire + 2) = "F"
            '-----------------------------------------------------------------------------------------------------

            Randomize()
            v1a = Int(50 * Rnd() + 0)

            v2a = Int(50 * Rnd() + 0)

            v1b = Int(50 * Rnd() + 0)

            v2b = Int(50 * Rnd() + 0)

            ' Here v3 and v4 matter: they are the x and y values shown in reduire and used for the
            ' numeric answer, each from 0 to 49.
            v3 = Int(50 * Rnd() + 0)

            v4 = Int(50 * Rnd() + 0)


            IndiceTableauOperationDebut = IndiceTableauOperationDebut + 1
            IndiceTableauOperationDebut = Int(2 * Rnd() + 0)

            IndiceTableauOperationReponse = IndiceTableauOperationReponse + 1
            IndiceTableauOperationReponse = Int(2 * Rnd() + 0)

            IndiceTableauOperationEncours = IndiceTableauOperationEncours + 1
            IndiceTableauOperationEncours = Int(2 * Rnd() + 0)

            IndiceTableauPartieOperation = IndiceTableauPartieOperation + 1
            IndiceTableauPartieOperation = Int(2 * Rnd() + 0)

            IndiceTableauReduire = IndiceTableauReduire + 1
            IndiceTableauReduire = Int(3 * Rnd() + 0)

            '------------------------------------------------------ Opéraion------------------------------------------
            'preparation des différentes étapes de l'opération

            operation1partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation1partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & " " & v2a.ToString
            operation1partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & " " & v1b.ToString
            operation1partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & " " & v2b.ToString

            operation2partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation2partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & v2a.ToString
            operation2partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & v1b.ToString
            operation2partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & v2b.ToString

            'voeillez les Conversions avec "int", s'il y a "int" ça correspond à quelque chose mais pas "number" ça correspond à une case dans un tableau

            reduire.Text = "Calculate the value of " & TableauReduire(IndiceTableauReduire).ToString & " for x = " & v3.ToString & " and y = " & v4.ToString

            'operation dans le haut de page
            If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                ' The question uses the same unreduced form as mode 1; the player must first
                ' collect like terms and then substitute the values given in reduire.
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            Else
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation1partie1.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            End If

            'operation dans le tampon
            If Int(operation2partie2) + Int(operation2partie4) < 0 Then
                ' Tampon1 gets the reduced expression, built with the same sign rules as the mode
                ' 1 answer, and is shown as the first step after answering.
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x - " & Math.Abs(Int(Int(operation2partie2) + Int(operation2partie4))).ToString & "y"
            ElseIf Int(operation2partie2) + Int(operation2partie4) > 0 Then
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x + " & Int(Int(operation2partie2) + Int(operation2partie4)).ToString & "y"
            Else
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x"
            End If

            'operation dans le tampon
            If Int(Int(operation2partie2) + Int(operation2partie4)) < 0 Then
                ' The second step uses 'x' as a multiplication sign: x coefficient -5, y
                ' coefficient -8, x = 10 and y = 3 give '-5x10 - 8x3'. Tampon1Ok below then gets
                ' the plain number -5 * 10 + -8 * 3 = -74, written as the text '-74'.
                Tampon2.Text = (Int(operation2partie1) + Int(operation2partie3)).ToString & "x" & v3.ToString & " - " & Math.Abs(Int(Int(operation2partie2) + Int(operation2partie4))).ToString & "x" & v4.ToString
            Else
                ' A y sum of 0 lands in this branch and is written as '+ 0x' followed by v4, e.g.
                ' '6x7 + 0x2', whereas Tampon1 drops a zero y term entirely.
                Tampon2.Text = (Int(operation2partie1) + Int(operation2partie3)).ToString & "x" & v3.ToString & " + " & Int(Int(operation2partie2) + Int(operation2partie4)).ToString & "x" & v4.ToString
            End If


            'resolution de l'operation
            'operation réponse finale
            Tampon1Ok.Text = Int((Int(operation2partie1) + Int(operation2partie3)) * v3) + Int(Int(Int(operation2partie2) + Int(operation2partie4)) * v4)

        End If

        '----------------------------------------------------------- POUR LE MULTIPLICATION---------------------------------------------------------------------------------------
        'condition pour que cela soit dans l'option de choix réduire 

        If choix.SelectedIndex = 3 Then
            ' Mode 3 builds the product of two monomials; it shares the reset and the random draws
            ' with the other modes and adds one more draw that chooses between a² and ab.
            Timer1.Start()

            ' ----------------------------------- valeur initiale----------------------------------------------------------------------------
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            masquer.Visible = False
            masquer2.Visible = True
            Chrono.Visible = True
            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            ' ------------------------------------ Initialisation des tableaux et valeurs à tirer au sort---------------------------------------------------------
            Randomize()
            TableauOperationDebut(IndiceTableauOperationDebut + 0) = "-"
            TableauOperationDebut(IndiceTableauOperationDebut + 1) = "+"

            TableauOperationReponse(IndiceTableauOperationReponse + 0) = "-"
            TableauOperationReponse(IndiceTableauOperationReponse + 1) = "+"

            TableauPartieOperation(IndiceTableauOperationEncours + 0) = "-"
            TableauPartieOperation(IndiceTableauOperationEncours + 1) = "+"

            TableauOperationReduire(IndiceTableauOperationEncours + 0) = "-"
            TableauOperationReduire(IndiceTableauOperationEncours + 1) = "+"


            TableauReduire(IndiceTableauReduire + 0) = "P"
            TableauReduire(IndiceTableauReduire + 1) = "Q"
            TableauReduire(IndiceTableauReduire + 2) = "F"
            '-----------------------------------------------------------------------------------------------------

            Randomize()
            ' The product uses v1a and v2a, with the signs drawn from TableauOperationDebut and
            ' TableauOperationReponse.
            v1a = Int(50 * Rnd() + 0)

            v2a = Int(50 * Rnd() + 0)

            v1b = Int(50 * Rnd() + 0)

            v2b = Int(50 * Rnd() + 0)

            v3 = Int(50 * Rnd() + 0)

            v4 = Int(50 * Rnd() + 0)


            IndiceTableauOperationDebut = IndiceTableauOperationDebut + 1
            IndiceTableauOperationDebut = Int(2 * Rnd() + 0)

            IndiceTableauOperationReponse = IndiceTableauOperationReponse + 1
            IndiceTableauOperationReponse = Int(2 * Rnd() + 0)

            IndiceTableauOperationEncours = IndiceTableauOperationEncours + 1
            IndiceTableauOperationEncours = Int(2 * Rnd() + 0)

            IndiceTableauPartieOperation = IndiceTableauPartieOperation + 1
            IndiceTableauPartieOperation = Int(2 * Rnd() + 0)

            IndiceTableauReduire = IndiceTableauReduire + 1
            IndiceTableauReduire = Int(3 * Rnd() + 0)

            'Mon nomvel exemple est à partir d'ici

            IndiceTableauOperationReduire = IndiceTableauOperationReduire + 1
            ' Int(2 * Rnd()) gives 0 or 1: 1 puts both factors in a, so the answer ends in a²; 0
            ' pairs a with b, so it ends in ab.
            IndiceTableauOperationReduire = Int(2 * Rnd() + 0)


            '------------------------------------------------------ Opéraion------------------------------------------
            'preparation des différentes étapes de l'opération

            operation1partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation1partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & " " & v2a.ToString
            operation1partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & " " & v1b.ToString
            operation1partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & " " & v2b.ToString

            operation2partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation2partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & v2a.ToString
            operation2partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & v1b.ToString
            operation2partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & v2b.ToString

            'voeillez les Conversions avec "int", s'il y a "int" ça correspond à quelque chose mais pas "number" ça correspond à une case dans un tableau

            'departager si cela est la multiplication et la maitrise de l'ordre
            If IndiceTableauOperationReduire = 1 Then
                ' Same-variable case. The question reads e.g. 'Q = 12a x (-5)a'; the second
                ' coefficient always keeps its sign inside the brackets because operation2partie2
                ' carries it, so a positive one shows as '(+5)'.
                reduire.Text = "Reduce the expression of " & TableauReduire(IndiceTableauReduire).ToString & " below"

                'operation dans le haut de page
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "a x (" & operation2partie2.ToString & ")a"
                Else
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "a x (" & operation2partie2.ToString & ")a"
                End If

                'operation dans le tampon
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    ' The step groups the coefficients before the variables, again using 'x' for
                    ' times: 'Q = 12x(-5)a²'.
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x(" & operation2partie2.ToString & ")a²"
                Else
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "x(" & operation2partie2.ToString & ")a²"
                End If

                ' The answer multiplies the two signed coefficients: Int('+12') * Int('-5') = -60,
                ' written 'Q = -60a²'. A zero coefficient gives '0a²', and a positive product is
                ' printed without a '+'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) * Int(operation2partie2)).ToString & "a²"

            Else
                ' Different-variable case: same layout with b as the second variable, e.g. 'F =
                ' -3a x (+4)b'.
                reduire.Text = "Reduce the expression of " & TableauReduire(IndiceTableauReduire).ToString & " below"
                'operation dans le haut de page
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "a x (" & operation2partie2.ToString & ")b"
                Else
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "a x (" & operation2partie2.ToString & ")b"
                End If

                'operation dans le tampon
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x(" & operation2partie2.ToString & ")ab"
                Else
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "x(" & operation2partie2.ToString & ")ab"
                End If

                ' The product is written before 'ab': -3 * 4 gives 'F = -12ab'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) * Int(operation2partie2)).ToString & "ab"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checks the typed answer against Tampon1Ok, which only the two generating handlers fill, and
    ''' reveals the worked steps. The comparison is exact text equality, so spacing, the letter and
    ''' '²' must match: 'P = -5x - 8y' counts as right but 'P=-5x-8y' does not.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Modes 1 and 3 share this branch because both keep one step in Tampon1 and a whole
        ' expression as the answer. With index 0 selected neither branch runs and the click has no
        ' effect.
        If (choix.SelectedIndex = 1 Or choix.SelectedIndex = 3) Then
            ' The steps are copied into the visible boxes before the comparison, so the player
            ' sees them whether the answer is right or wrong.
            TextBox2.Text = Tampon1.Text
            TextBox3.Text = Tampon1Ok.Text

            'condition pour le bonne réponse
            If Reponse1.Text = Tampon1Ok.Text Then
                ' A right answer stops the countdown, shows the success image and text, hides any
                ' failure marks and disables Reponse1 so the answer cannot be edited after the
                ' check.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
            End If

            'condtion pour la mauvaise reponse
            If Reponse1.Text <> Tampon1Ok.Text Then
                ' This test is the exact opposite of the one above, so exactly one of the two
                ' blocks runs per click; in both cases the timer stops and Reponse1 stays locked
                ' until a new exercise re-enables it.
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
            End If

        End If

        ' Mode 2 also reveals the substitution step from Tampon2 and puts the numeric result in
        ' Reponse1Ok, which the other modes leave empty.
        If choix.SelectedIndex = 2 Then
            'definiton de l'operation
            'on donne les valeurs du texte de l'etape encours
            TextBox2.Text = Tampon1.Text
            TextBox3.Text = Tampon2.Text
            Reponse1Ok.Text = Tampon1Ok.Text

            'condition pour reponse OK
            If Reponse1.Text = Tampon1Ok.Text Then
                ' In this mode Tampon1Ok holds a bare number such as '-74', so the player must
                ' type only the number, not 'P = -74'.
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
            End If

            'condition pour reponse Rater
            If Reponse1.Text <> Tampon1Ok.Text Then
                ' A wrong answer shows the failure image and text and stops the countdown, with
                ' the success marks hidden.
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
                Reponse1.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws a new exercise in the mode already selected, so the player can get another question
    ''' without touching choix. It builds exactly the same formats as choix_SelectedIndexChanged, so
    ''' both handlers have to be changed together.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        'définition des différentes étapes du calcul
        Dim operation1partie1, operation1partie2, operation1partie3, operation1partie4 As String
        Dim operation2partie1, operation2partie2, operation2partie3, operation2partie4 As String

        Dim v1a, v2a, v1b, v2b, v3, v4 As Integer
        ' These are fresh locals on every click, so nothing from the previous exercise carries
        ' over except what sits in the form's controls.
        Dim IndiceTableauOperationDebut, IndiceTableauOperationReponse, IndiceTableauPartieOperation, IndiceTableauReduire, IndiceTableauOperationEncours, IndiceTableauOperationReduire As Integer
        Dim TableauOperationDebut(2), TableauOperationReponse(2), TableauPartieOperation(2), TableauOperationReduire(2), TableauReduire(3) As String


        ' ----------------------------------------- si choix de l'opération dans la comboBox-------------------------------------
        If choix.SelectedIndex = 1 Then
            ' ----------------------------------- valeur initiale----------------------------------------------------------------------------
            '  ----------------------------------------------- Timer1-----------------------------------------
            Timer1.Start()
            ' Chrono goes back to 180 right after Timer1 starts, so a new exercise always gets the
            ' full countdown even if the previous one was still running.
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            masquer.Visible = False
            masquer2.Visible = True
            Chrono.Visible = True
            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            ' ------------------------------------ Initialisation des tableaux et valeurs à tirer au sort---------------------------------------------------------
            Randomize()
            ' Sign tables again hold '-' in slot 0 and '+' in slot 1, written through indices that
            ' are still 0.
            TableauOperationDebut(IndiceTableauOperationDebut + 0) = "-"
            TableauOperationDebut(IndiceTableauOperationDebut + 1) = "+"

            TableauOperationReponse(IndiceTableauOperationReponse + 0) = "-"
            TableauOperationReponse(IndiceTableauOperationReponse + 1) = "+"

            TableauPartieOperation(IndiceTableauOperationEncours + 0) = "-"
            TableauPartieOperation(IndiceTableauOperationEncours + 1) = "+"

            TableauOperationReduire(IndiceTableauOperationEncours + 0) = "-"
            TableauOperationReduire(IndiceTableauOperationEncours + 1) = "+"


            TableauReduire(IndiceTableauReduire + 0) = "P"
            TableauReduire(IndiceTableauReduire + 1) = "Q"
            TableauReduire(IndiceTableauReduire + 2) = "F"
            '-----------------------------------------------------------------------------------------------------

            Randomize()
            ' Coefficients are 0 to 49 before their signs are applied; a drawn 0 still appears in
            ' the question, e.g. '- 0x'.
            v1a = Int(50 * Rnd() + 0)

            v2a = Int(50 * Rnd() + 0)

            v1b = Int(50 * Rnd() + 0)

            v2b = Int(50 * Rnd() + 0)

            v3 = Int(50 * Rnd() + 0)

            v4 = Int(50 * Rnd() + 0)


            IndiceTableauOperationDebut = IndiceTableauOperationDebut + 1
            ' 0 or 1, picking '-' or '+' for the first term.
            IndiceTableauOperationDebut = Int(2 * Rnd() + 0)

            IndiceTableauOperationReponse = IndiceTableauOperationReponse + 1
            IndiceTableauOperationReponse = Int(2 * Rnd() + 0)

            IndiceTableauOperationEncours = IndiceTableauOperationEncours + 1
            IndiceTableauOperationEncours = Int(2 * Rnd() + 0)

            IndiceTableauPartieOperation = IndiceTableauPartieOperation + 1
            IndiceTableauPartieOperation = Int(2 * Rnd() + 0)

            IndiceTableauReduire = IndiceTableauReduire + 1
            ' 0, 1 or 2, picking P, Q or F as the expression name.
            IndiceTableauReduire = Int(3 * Rnd() + 0)


            '------------------------------------------------------ Opéraion------------------------------------------
            'preparation des différentes étapes de l'opération

            operation1partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation1partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & " " & v2a.ToString
            operation1partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & " " & v1b.ToString
            operation1partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & " " & v2b.ToString

            operation2partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation2partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & v2a.ToString
            operation2partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & v1b.ToString
            operation2partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & v2b.ToString

            'voeillez les Conversions avec "int", s'il y a "int" ça correspond à quelque chose mais pas "number" ça correspond à une case dans un tableau

            reduire.Text = "Reduce the expression of " & TableauReduire(IndiceTableauReduire).ToString & " below"

            'operation dans le haut de page
            If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                ' Question text, dropping a leading '+' exactly as in choix_SelectedIndexChanged.
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            Else
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation1partie1.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            End If

            'operation dans le tampon
            If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                ' The step lists both x terms before both y terms, e.g. 'P = 12x + 7x - 5y - 3y'.
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x " & operation1partie3.ToString & "x " & operation1partie2.ToString & "y " & operation1partie4.ToString & "y"
            Else
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation1partie1.ToString & "x " & operation1partie3.ToString & "x " & operation1partie2.ToString & "y " & operation1partie4.ToString & "y"
            End If

            'operation réponse finale
            If Int(operation2partie2) + Int(operation2partie4) < 0 Then
                ' Math.Abs removes the minus because the ' - ' separator already shows it, so a y
                ' sum of -8 prints as '- 8y'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x - " & Math.Abs(Int(Int(operation2partie2) + Int(operation2partie4))).ToString & "y"
            ElseIf Int(operation2partie2) + Int(operation2partie4) > 0 Then
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x + " & Int(Int(operation2partie2) + Int(operation2partie4)).ToString & "y"
            Else
                ' A y sum of 0 ends the answer after the x term, e.g. 'P = -5x'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x"
            End If
        End If

        ' ----------------------------------------- si choix 2 dans la comboBox-------------------------------------
        If choix.SelectedIndex = 2 Then
            '  ----------------------------------------------- Timer1-----------------------------------------
            Timer1.Start()

            ' ----------------------------------- valeur initiale----------------------------------------------------------------------------
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            masquer.Visible = False
            ' As in the other generating handler, only mode 2 hides masquer2.
            masquer2.Visible = False
            Chrono.Visible = True
            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            ' ------------------------------------ Initialisation des tableaux et valeurs à tirer au sort---------------------------------------------------------
            Randomize()
            TableauOperationDebut(IndiceTableauOperationDebut + 0) = "-"
            TableauOperationDebut(IndiceTableauOperationDebut + 1) = "+"

            TableauOperationReponse(IndiceTableauOperationReponse + 0) = "-"
            TableauOperationReponse(IndiceTableauOperationReponse + 1) = "+"

            TableauPartieOperation(IndiceTableauOperationEncours + 0) = "-"
            TableauPartieOperation(IndiceTableauOperationEncours + 1) = "+"

            TableauOperationReduire(IndiceTableauOperationEncours + 0) = "-"
            TableauOperationReduire(IndiceTableauOperationEncours + 1) = "+"


            TableauReduire(IndiceTableauReduire + 0) = "P"
            TableauReduire(IndiceTableauReduire + 1) = "Q"
            TableauReduire(IndiceTableauReduire + 2) = "F"
            '-----------------------------------------------------------------------------------------------------

            Randomize()
            v1a = Int(50 * Rnd() + 0)

            v2a = Int(50 * Rnd() + 0)

            v1b = Int(50 * Rnd() + 0)

            v2b = Int(50 * Rnd() + 0)

            ' x and y values for the substitution, each from 0 to 49, shown to the player through
            ' reduire.
            v3 = Int(50 * Rnd() + 0)

            v4 = Int(50 * Rnd() + 0)


            IndiceTableauOperationDebut = IndiceTableauOperationDebut + 1
            IndiceTableauOperationDebut = Int(2 * Rnd() + 0)

            IndiceTableauOperationReponse = IndiceTableauOperationReponse + 1
            IndiceTableauOperationReponse = Int(2 * Rnd() + 0)

            IndiceTableauOperationEncours = IndiceTableauOperationEncours + 1
            IndiceTableauOperationEncours = Int(2 * Rnd() + 0)

            IndiceTableauPartieOperation = IndiceTableauPartieOperation + 1
            IndiceTableauPartieOperation = Int(2 * Rnd() + 0)

            IndiceTableauReduire = IndiceTableauReduire + 1
            IndiceTableauReduire = Int(3 * Rnd() + 0)

            '------------------------------------------------------ Opéraion------------------------------------------
            'preparation des différentes étapes de l'opération

            operation1partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation1partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & " " & v2a.ToString
            operation1partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & " " & v1b.ToString
            operation1partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & " " & v2b.ToString

            operation2partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation2partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & v2a.ToString
            operation2partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & v1b.ToString
            operation2partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & v2b.ToString

            'voeillez les Conversions avec "int", s'il y a "int" ça correspond à quelque chose mais pas "number" ça correspond à une case dans un tableau

            reduire.Text = "Calculate the value of " & TableauReduire(IndiceTableauReduire).ToString & " for x = " & v3.ToString & " and y = " & v4.ToString

            'operation dans le haut de page
            If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                ' Unreduced question; the player reduces it, then substitutes the x and y values
                ' named in reduire.
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            Else
                TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation1partie1.ToString & "x " & operation1partie2.ToString & "y " & operation1partie3.ToString & "x " & operation1partie4.ToString & "y"
            End If

            'operation dans le tampon
            If Int(operation2partie2) + Int(operation2partie4) < 0 Then
                ' First revealed step: the reduced expression, using the same sign rules as the
                ' mode 1 answer.
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x - " & Math.Abs(Int(Int(operation2partie2) + Int(operation2partie4))).ToString & "y"
            ElseIf Int(operation2partie2) + Int(operation2partie4) > 0 Then
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x + " & Int(Int(operation2partie2) + Int(operation2partie4)).ToString & "y"
            Else
                Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) + Int(operation2partie3)).ToString & "x"
            End If

            'operation dans le tampon
            If Int(Int(operation2partie2) + Int(operation2partie4)) < 0 Then
                ' Second step: each coefficient, 'x' for times, then the value. A negative y sum
                ' takes its absolute value after ' - ', e.g. '-5x10 - 8x3'; the final answer then
                ' becomes -74.
                Tampon2.Text = (Int(operation2partie1) + Int(operation2partie3)).ToString & "x" & v3.ToString & " - " & Math.Abs(Int(Int(operation2partie2) + Int(operation2partie4))).ToString & "x" & v4.ToString
            Else
                ' Positive y sums and a y sum of 0 both use ' + ', e.g. '6x7 + 0x2' for an answer
                ' of 42.
                Tampon2.Text = (Int(operation2partie1) + Int(operation2partie3)).ToString & "x" & v3.ToString & " + " & Int(Int(operation2partie2) + Int(operation2partie4)).ToString & "x" & v4.ToString
            End If


            'resolution de l'operation
            'operation réponse finale
            Tampon1Ok.Text = Int((Int(operation2partie1) + Int(operation2partie3)) * v3) + Int(Int(Int(operation2partie2) + Int(operation2partie4)) * v4)

        End If


        '----------------------------------------------------------- POUR LE MULTIPLICATION---------------------------------------------------------------------------------------
        'condition pour que cela soit dans l'option de choix réduire 

        If choix.SelectedIndex = 3 Then
            ' Mode 3 again: a product of two monomials in a², or in ab depending on one more draw.
            Timer1.Start()

            ' ----------------------------------- valeur initiale----------------------------------------------------------------------------
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse1.Enabled = True
            masquer.Visible = False
            masquer2.Visible = True
            Chrono.Visible = True
            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            ' ------------------------------------ Initialisation des tableaux et valeurs à tirer au sort---------------------------------------------------------
            Randomize()
            TableauOperationDebut(IndiceTableauOperationDebut + 0) = "-"
            TableauOperationDebut(IndiceTableauOperationDebut + 1) = "+"

            TableauOperationReponse(IndiceTableauOperationReponse + 0) = "-"
            TableauOperationReponse(IndiceTableauOperationReponse + 1) = "+"

            TableauPartieOperation(IndiceTableauOperationEncours + 0) = "-"
            TableauPartieOperation(IndiceTableauOperationEncours + 1) = "+"

            TableauOperationReduire(IndiceTableauOperationEncours + 0) = "-"
            TableauOperationReduire(IndiceTableauOperationEncours + 1) = "+"


            TableauReduire(IndiceTableauReduire + 0) = "P"
            TableauReduire(IndiceTableauReduire + 1) = "Q"
            TableauReduire(IndiceTableauReduire + 2) = "F"
            '-----------------------------------------------------------------------------------------------------

            Randomize()
            ' Only v1a and v2a, with their signs from TableauOperationDebut and
            ' TableauOperationReponse, end up in the product.
            v1a = Int(50 * Rnd() + 0)

            v2a = Int(50 * Rnd() + 0)

            v1b = Int(50 * Rnd() + 0)

            v2b = Int(50 * Rnd() + 0)

            v3 = Int(50 * Rnd() + 0)

            v4 = Int(50 * Rnd() + 0)


            IndiceTableauOperationDebut = IndiceTableauOperationDebut + 1
            IndiceTableauOperationDebut = Int(2 * Rnd() + 0)

            IndiceTableauOperationReponse = IndiceTableauOperationReponse + 1
            IndiceTableauOperationReponse = Int(2 * Rnd() + 0)

            IndiceTableauOperationEncours = IndiceTableauOperationEncours + 1
            IndiceTableauOperationEncours = Int(2 * Rnd() + 0)

            IndiceTableauPartieOperation = IndiceTableauPartieOperation + 1
            IndiceTableauPartieOperation = Int(2 * Rnd() + 0)

            IndiceTableauReduire = IndiceTableauReduire + 1
            IndiceTableauReduire = Int(3 * Rnd() + 0)

            'Mon nomvel exemple est à partir d'ici

            IndiceTableauOperationReduire = IndiceTableauOperationReduire + 1
            ' Chooses the variable pattern: 1 gives a², 0 gives ab.
            IndiceTableauOperationReduire = Int(2 * Rnd() + 0)


            '------------------------------------------------------ Opéraion------------------------------------------
            'preparation des différentes étapes de l'opération

            operation1partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation1partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & " " & v2a.ToString
            operation1partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & " " & v1b.ToString
            operation1partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & " " & v2b.ToString

            operation2partie1 = TableauOperationDebut(IndiceTableauOperationDebut) & v1a.ToString
            operation2partie2 = TableauOperationReponse(IndiceTableauOperationReponse) & v2a.ToString
            operation2partie3 = TableauPartieOperation(IndiceTableauOperationEncours) & v1b.ToString
            operation2partie4 = TableauOperationReduire(IndiceTableauPartieOperation) & v2b.ToString

            'voeillez les Conversions avec "int", s'il y a "int" ça correspond à quelque chose mais pas "number" ça correspond à une case dans un tableau

            '=========================================================================================================================================================================================

            'departager si cela est la multiplication et la maitrise de l'ordre
            If IndiceTableauOperationReduire = 1 Then
                '-------------------------
                reduire.Text = "Reduce the expression of " & TableauReduire(IndiceTableauReduire).ToString & " below"
                'operation dans le haut de page
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    ' Same-variable question; the first coefficient loses its sign when that sign
                    ' is '+', e.g. 'P = 12a x (+5)a'.
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "a x (" & operation2partie2.ToString & ")a"
                Else
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "a x (" & operation2partie2.ToString & ")a"
                End If

                'operation dans le tampon
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    ' The step groups the coefficients, e.g. 'P = 12x(+5)a²'.
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x(" & operation2partie2.ToString & ")a²"
                Else
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "x(" & operation2partie2.ToString & ")a²"
                End If

                ' 12 * 5 = 60 gives 'P = 60a²'; a negative product keeps its minus, e.g. '-60a²'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) * Int(operation2partie2)).ToString & "a²"
            Else
                ' Different variables: the second factor is in b, so the step and answer use ab.
                reduire.Text = "Reduce the expression of " & TableauReduire(IndiceTableauReduire).ToString & " below"
                'operation dans le haut de page
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "a x (" & operation2partie2.ToString & ")b"
                Else
                    TextBox1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "a x (" & operation2partie2.ToString & ")b"
                End If

                'operation dans le tampon
                If TableauOperationDebut(IndiceTableauOperationDebut) = "+" Then
                    ' The step looks like 'F = -3x(+4)ab'.
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & v1a.ToString & "x(" & operation2partie2.ToString & ")ab"
                Else
                    Tampon1.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & operation2partie1.ToString & "x(" & operation2partie2.ToString & ")ab"
                End If

                ' -3 * 4 gives 'F = -12ab'; a positive product has no leading '+'.
                Tampon1Ok.Text = TableauReduire(IndiceTableauReduire).ToString & " = " & (Int(operation2partie1) * Int(operation2partie2)).ToString & "ab"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Counts the remaining time down by one per tick. Chrono.Text is converted to a number,
    ''' decremented and stored back as text, so '180' becomes '179'.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1

        ' Reaching 0 times out the round: the failure image and TempsFini appear and Reponse1 is
        ' locked. TexteRater stays hidden, which is how a time-out looks different from a wrong
        ' answer, where TexteRater shows and TempsFini is hidden.
        If Chrono.Text = 0 Then
            ' Stopping here holds Chrono at 0; without it the next tick would go to -1 and this
            ' equality test would never be true again.
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse1.Enabled = False
        End If
    End Sub

End Class
