''' <summary>
''' Runs a timed algebra drill on a form: the user picks an exercise kind in the choix combo box,
''' the code builds a random expression, keeps the expected answer in hidden text controls, and
''' compares the user's typed answer with it. choix_SelectedIndexChanged and BtnOperation_Click
''' contain the same generator. The first runs when the selection changes and the second draws a new
''' exercise of the current kind, so a change to one must be copied into the other. Each generation
''' restarts Timer1 with Chrono at 180 and clears the previous answer. BtnReponse_Click then reveals
''' the worked steps, judges the answer by exact text equality and stops the timer, while
''' Timer1_Tick counts Chrono down and ends the attempt at 0. The checks read only Tampon1, Tampon2
''' and Tampon1Ok, so they depend on a generator having filled those for the current selection.
''' </summary>
Public Class C1CalculeLitteral


    ''' <summary>
    ''' Puts the form in its idle state before any exercise exists: result feedback hidden, the
    ''' answer holders hidden, and the input and step boxes empty.
    ''' </summary>
    Private Sub C1CalculeLitteral_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The countdown only starts once an exercise is chosen; the designer leaves Timer1 off.
        Chrono.Text = "180"
        ' The result images and texts stay hidden until BtnReponse_Click or Timer1_Tick decides
        ' the outcome of an attempt.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        TempsFini.Visible = False

        ' Nothing in this class makes these four controls visible again. They only store the
        ' generated steps and the expected answer, which BtnReponse_Click copies into visible
        ' boxes.
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False


        BtnOperation.Visible = True
        BtnReponse.Visible = True

        Reponse1.Enabled = True


        ' masquer starts visible and every generator branch hides it. masquer2 is hidden only by
        ' the numeric-value exercise; the other two kinds keep it visible.
        masquer.Visible = True
        masquer2.Visible = True
        Chrono.Visible = True

        Reponse1Ok.Text = ""

        Reponse1.Text = ""
        Tampon1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""

        'initialiser ComboBox retenir l'element ""

        Dim choix1 As String = "Choix"
        Dim choix2 As String = "Addition et soustraction"
        Dim choix3 As String = "Calculer une valeur numérique"
        Dim choix4 As String = "Multiplication"

        ' The item order is the contract used everywhere else. Index 0 is a placeholder that
        ' generates nothing, 1 is addition and subtraction, 2 is numeric value and 3 is
        ' multiplication. Reordering or inserting items changes which branch runs in both
        ' generators and in BtnReponse_Click.
        choix.Items.AddRange(New String() {choix1, choix2, choix3, choix4})
        ' Selecting index 0 raises SelectedIndexChanged, but no branch handles 0, so no exercise
        ' or countdown starts until the user picks a real item.
        choix.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Builds one exercise of the selected kind. It writes the prompt into reduire, the expression
    ''' into TextBox1, and the steps and expected answer into the hidden Tampon controls. Every
    ''' array and counter is a local, so nothing carries over from a previous exercise. Picking the
    ''' same item again does not raise this event, which is why BtnOperation_Click repeats the whole
    ''' body.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles choix.SelectedIndexChanged

        Dim Rs1 As String
        Dim Rs2 As String
        Dim Rs3 As String
        Dim Rs4 As String
        Dim Rs5 As String
        Dim Rs6 As String
        Dim Rs7 As String
        Dim Rs8 As String

        ' Each sign table has slots 0 to 2, but only 0 and 1 are filled and read. Variable has
        ' slots 0 to 3, and only 0 to 2 are filled.
        Dim NbrePositif(2) As String
        Dim Nbre(2) As String
        Dim NbreOK(2) As String
        Dim Signe(2) As String
        ' These are fresh locals and start at 0. The table filling below relies on that, because
        ' k, d1, g1 and l1 are still 0 when they are added as index offsets.
        Dim k, a, b, c, d, d1, g1, h1, p, r, l1, x As Integer
        Dim Variable(3) As String

        'addition et soustraction
        If choix.SelectedIndex = 1 Then

            ' Restarting the timer here revives an attempt that an earlier answer or time-out
            ' stopped, and Chrono goes back to 180 with it.
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False

            TempsFini.Visible = False

            masquer.Visible = False

            BtnOperation.Visible = True
            BtnReponse.Visible = True

            ' Re-enables the answer box that BtnReponse_Click or Timer1_Tick locked at the end of
            ' the previous attempt.
            Reponse1.Enabled = True


            masquer.Visible = False
            masquer2.Visible = True
            Chrono.Visible = True

            ' Emptying TextBox2 and TextBox3 removes the worked solution shown for the previous
            ' exercise.
            Reponse1Ok.Text = ""
            Tampon1.Text = ""

            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            'We usually call the "Randomize" statement before using rnd() to avoid getting the same Integer
            Randomize()
            'on génère les chiffres à choisir de facon aléatoire
            NbrePositif(0 + k) = "-"
            ' Because every offset is still 0 here, each of the four sign tables ends up with "-"
            ' at index 0 and "+" at index 1. Variable holds P, Q and F at 0, 1 and 2, and a random
            ' index drawn later picks among them.
            NbrePositif(1 + k) = "+"
            Nbre(0 + d1) = "-"
            Nbre(1 + d1) = "+"
            NbreOK(0 + g1) = "-"
            NbreOK(1 + g1) = "+"
            Signe(0 + g1) = "-"
            Signe(1 + g1) = "+"
            Variable(0 + l1) = "P"
            Variable(1 + l1) = "Q"
            Variable(2 + l1) = "F"
            Randomize()
            ' Rnd returns a value at least 0 and below 1, so Int(50 * Rnd()) is a whole number
            ' from 0 to 49. a and c become the x coefficients and b and d the y coefficients,
            ' before signs are attached.
            a = Int((50 * Rnd()) + 0)
            b = Int((50 * Rnd()) + 0)
            c = Int((50 * Rnd()) + 0)
            d = Int((50 * Rnd()) + 0)
            'on choisi les deux valeurs (x et y) que l'on va substituer
            p = Int((50 * Rnd()) + 0)
            ' p and r are the values substituted for x and y in the numeric exercise. The other
            ' two kinds draw them but never print them.
            r = Int((50 * Rnd()) + 0)
            'on redimentionne k,d1,g1,h1,l1 pour passer aux variables suivantes
            k = k + 1
            ' Int(2 * Rnd()) is 0 or 1 and so selects "-" or "+" from a sign table. Each
            ' coefficient gets its own independent sign.
            k = Int((2 * Rnd()) + 0)
            d1 = d1 + 1
            d1 = Int((2 * Rnd()) + 0)
            g1 = g1 + 1
            g1 = Int((2 * Rnd()) + 0)
            h1 = h1 + 1
            h1 = Int((2 * Rnd()) + 0)
            l1 = l1 + 1
            ' Int(3 * Rnd()) ranges from 0 to 2, one of the three filled Variable slots, and so
            ' names the left side P, Q or F.
            l1 = Int((3 * Rnd()) + 0)
            'on pose le problème pour chaque fonction
            Rs1 = NbrePositif(k) + a.ToString
            ' Rs1 to Rs4 are display forms with a space after the sign, as in "- 12", so the
            ' expression reads like written algebra. Rs1 has no space because it leads the
            ' expression.
            Rs2 = Nbre(d1) + " " + b.ToString
            Rs3 = NbreOK(g1) + " " + c.ToString
            Rs4 = Signe(h1) + " " + d.ToString

            Rs5 = NbrePositif(k) + a.ToString
            ' Rs5 to Rs8 hold the same signed numbers without the space, as in "-12" or "+7", and
            ' Int turns these back into numbers for the answers below. Both sets come from the
            ' same draws, which keeps the answer consistent with the question.
            Rs6 = Nbre(d1) + b.ToString
            Rs7 = NbreOK(g1) + c.ToString
            Rs8 = Signe(h1) + d.ToString


            ' The same prompt text serves every exercise of this kind; only the variable name
            ' changes.
            reduire.Text = "Réduire l'expression de " + Variable(l1).ToString + " ci-dessous"
            ' A leading "+" is dropped. With a = 12, b = 5, c = 7, d = 3 and signs +, -, +, - the
            ' text is "P = 12x - 5y + 7x - 3y". The terms alternate x, y, x, y so that the user
            ' has to group like terms.
            If NbrePositif(k) = "+" Then
                TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"
            Else
                TextBox1.Text = Variable(l1).ToString + " = " + Rs1.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"

            End If
            'on définit le tampon
            If NbrePositif(k) = "+" Then
                ' The hidden intermediate step regroups the same four terms as x, x, y, y, for
                ' example "P = 12x + 7x - 5y - 3y". BtnReponse_Click shows it in TextBox2.
                Tampon1.Text = Variable(l1).ToString + " = " + a.ToString + "x " + Rs3.ToString + "x " + Rs2.ToString + "y " + Rs4.ToString + "y"
            Else
                Tampon1.Text = Variable(l1).ToString + " = " + Rs1.ToString + "x " + Rs3.ToString + "x " + Rs2.ToString + "y " + Rs4.ToString + "y"

            End If

            'on définit le résultat littéral
            If (Int(Rs6) + Int(Rs8)) < 0 Then
                ' The x coefficient is Rs5 + Rs7 and the y coefficient is Rs6 + Rs8. The y sign is
                ' written out, followed by its absolute value. Example: -7 and +3 give -4, and +12
                ' and -20 give -8, so the text is "P = -4x - 8y". When the y sum is 0, only the x
                ' term is left.
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x - " + Math.Abs(Int(Int(Rs6) + Int(Rs8))).ToString() + "y"
            ElseIf (Int(Rs6) + Int(Rs8)) > 0 Then
                ' Reponse1 is compared with this text character for character. For the example
                ' above the user must type "P = 19x - 8y", with these spaces, and a zero x sum
                ' still appears as "0x".
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x + " + Int(Int(Rs6) + Int(Rs8)).ToString() + "y"
            Else
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x"
            End If
        End If

        ' valeur numerique
        If choix.SelectedIndex = 2 Then

            Timer1.Start()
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
            ' Only this exercise kind hides masquer2; the addition and multiplication branches
            ' leave it visible.
            masquer2.Visible = False
            Chrono.Visible = True

            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            'We usually call the "Randomize" statement before using rnd() to avoid getting the same Integer
            Randomize()
            'on génère les chiffres à choisir de facon aléatoire
            NbrePositif(0 + k) = "-"
            NbrePositif(1 + k) = "+"
            Nbre(0 + d1) = "-"
            Nbre(1 + d1) = "+"
            NbreOK(0 + g1) = "-"
            NbreOK(1 + g1) = "+"
            Signe(0 + g1) = "-"
            Signe(1 + g1) = "+"
            Variable(0 + l1) = "P"
            Variable(1 + l1) = "Q"
            Variable(2 + l1) = "F"
            Randomize()
            a = Int((50 * Rnd()) + 0)
            b = Int((50 * Rnd()) + 0)
            c = Int((50 * Rnd()) + 0)
            d = Int((50 * Rnd()) + 0)
            'on choisi les deux valeurs (x et y) que l'on va substituer
            p = Int((50 * Rnd()) + 0)
            r = Int((50 * Rnd()) + 0)
            'on redimentionne k,d1,g1,h1,l1 pour passer aux variables suivantes
            k = k + 1
            k = Int((2 * Rnd()) + 0)
            d1 = d1 + 1
            d1 = Int((2 * Rnd()) + 0)
            g1 = g1 + 1
            g1 = Int((2 * Rnd()) + 0)
            h1 = h1 + 1
            h1 = Int((2 * Rnd()) + 0)
            l1 = l1 + 1
            l1 = Int((3 * Rnd()) + 0)
            'on pose le problème pour chaque fonction
            Rs1 = NbrePositif(k) + a.ToString
            Rs2 = Nbre(d1) + " " + b.ToString
            Rs3 = NbreOK(g1) + " " + c.ToString
            Rs4 = Signe(h1) + " " + d.ToString

            Rs5 = NbrePositif(k) + a.ToString
            Rs6 = Nbre(d1) + b.ToString
            Rs7 = NbreOK(g1) + c.ToString
            Rs8 = Signe(h1) + d.ToString


            ' The prompt carries the substitution values, for example "Calculer la valeur de Q
            ' pour x = 7 et y = 3". The expression in TextBox1 is built exactly as in the addition
            ' exercise.
            reduire.Text = "Calculer la valeur de " + Variable(l1).ToString + " pour x = " + p.ToString + " et y = " + r.ToString
            If NbrePositif(k) = "+" Then
                TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"
            Else
                TextBox1.Text = Variable(l1).ToString + " = " + Rs1.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"

            End If
            'on définit le tampon
            If (Int(Rs6) + Int(Rs8)) < 0 Then

                ' Here Tampon1 holds the reduced form, shown as the step before substitution. When
                ' the y sum is 0, only the x term is left.
                Tampon1.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x - " + Math.Abs(Int(Int(Rs6) + Int(Rs8))).ToString() + "y"
            ElseIf (Int(Rs6) + Int(Rs8)) > 0 Then
                Tampon1.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x + " + Int(Int(Rs6) + Int(Rs8)).ToString() + "y"
            Else
                Tampon1.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x"

            End If
            'on définit le résultat littéral

            If Int(Int(Rs6) + Int(Rs8)) < 0 Then
                ' Tampon2 is the substitution step, with "x" standing for the multiplication sign.
                ' Sums of 19 and -8 with p = 7 and r = 3 give "19x7 - 8x3".
                Tampon2.Text = (Int(Rs5) + Int(Rs7)).ToString() + "x" + p.ToString() + " - " + Math.Abs(Int(Int(Rs6) + Int(Rs8))).ToString() + "x" + r.ToString()
            Else
                ' A zero y sum lands here and shows "+ 0x3". The final answer then computes (x
                ' sum) * p + (y sum) * r, so 19 * 7 + (-8) * 3 = 109, stored as the text "109".
                Tampon2.Text = (Int(Rs5) + Int(Rs7)).ToString() + "x" + p.ToString() + " + " + Int(Int(Rs6) + Int(Rs8)).ToString() + "x" + r.ToString()

            End If
            'on définit le résultat numerique
            Tampon1Ok.Text = Int((Int(Rs5) + Int(Rs7)) * p) + Int(Int(Int(Rs6) + Int(Rs8)) * r)
        End If

        ' multiplication
        If choix.SelectedIndex = 3 Then

            Timer1.Start()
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

            'We usually call the "Randomize" statement before using rnd() to avoid getting the same Integer
            Randomize()
            'on génère les chiffres à choisir de facon aléatoire
            NbrePositif(0 + k) = "-"
            NbrePositif(1 + k) = "+"
            Nbre(0 + d1) = "-"
            Nbre(1 + d1) = "+"
            NbreOK(0 + g1) = "-"
            NbreOK(1 + g1) = "+"
            Signe(0 + g1) = "-"
            Signe(1 + g1) = "+"
            Variable(0 + l1) = "P"
            Variable(1 + l1) = "Q"
            Variable(2 + l1) = "F"
            Randomize()
            a = Int((50 * Rnd()) + 0)
            b = Int((50 * Rnd()) + 0)
            c = Int((50 * Rnd()) + 0)
            d = Int((50 * Rnd()) + 0)
            'on choisi les deux valeurs (x et y) que l'on va substituer
            p = Int((50 * Rnd()) + 0)
            r = Int((50 * Rnd()) + 0)
            'on redimentionne k,d1,g1,h1,l1 pour passer aux variables suivantes
            k = k + 1
            k = Int((2 * Rnd()) + 0)
            d1 = d1 + 1
            d1 = Int((2 * Rnd()) + 0)
            g1 = g1 + 1
            g1 = Int((2 * Rnd()) + 0)
            h1 = h1 + 1
            h1 = Int((2 * Rnd()) + 0)
            l1 = l1 + 1
            l1 = Int((3 * Rnd()) + 0)
            ' on génére le facteur
            x = x + 1
            ' x is 0 or 1 and only chooses the form of the product: 1 multiplies two a terms into
            ' a², 0 multiplies a by b into ab. It has nothing to do with the letter x printed in
            ' the other exercises.
            x = Int((2 * Rnd()) + 0)

            'on pose le problème pour chaque fonction
            Rs1 = NbrePositif(k) + a.ToString
            Rs2 = Nbre(d1) + " " + b.ToString
            Rs3 = NbreOK(g1) + " " + c.ToString
            Rs4 = Signe(h1) + " " + d.ToString

            ' Only Rs5 and Rs6 reach the multiplication texts. b supplies the second factor, and
            ' the other draws are made but not shown.
            Rs5 = NbrePositif(k) + a.ToString
            Rs6 = Nbre(d1) + b.ToString
            Rs7 = NbreOK(g1) + c.ToString
            Rs8 = Signe(h1) + d.ToString

            If x = 1 Then

                reduire.Text = "Réduire l'expression de " + Variable(l1).ToString + " ci-dessous"
                If NbrePositif(k) = "+" Then
                    ' The " x " is the multiplication sign, and the second factor keeps its sign
                    ' inside brackets, for example "P = 12a x (-5)a".
                    TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "a"
                Else
                    TextBox1.Text = Variable(l1).ToString + " = " + Rs5.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "a"
                End If

                'on définit le tampon
                If NbrePositif(k) = "+" Then
                    ' The step separates the numbers from the letters, as in "P = 12x(-5)a²".
                    Tampon1.Text = Variable(l1).ToString + " = " + (a).ToString + "x" + "(" + Rs6.ToString + ")a²"
                Else
                    Tampon1.Text = Variable(l1).ToString + " = " + (Rs5).ToString + "x" + "(" + Rs6.ToString + ")a²"
                End If

                ' The answer multiplies the signed values, so "+12" and "-5" give "P = -60a²", and
                ' a drawn 0 gives "0a²". The user has to type the ² character for the texts to
                ' match.
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) * Int(Rs6)).ToString() + "a²"
            Else


                reduire.Text = "Réduire l'expression de " + Variable(l1).ToString + " ci-dessous"
                If NbrePositif(k) = "+" Then
                    ' Same layout with b as the second letter, for example "F = -3a x (+4)b".
                    TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "b"
                Else
                    TextBox1.Text = Variable(l1).ToString + " = " + Rs5.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "b"
                End If

                'on définit le tampon
                If NbrePositif(k) = "+" Then
                    Tampon1.Text = Variable(l1).ToString + " = " + (a).ToString + "x" + "(" + Rs6.ToString + ")ab"
                Else
                    Tampon1.Text = Variable(l1).ToString + " = " + (Rs5).ToString + "x" + "(" + Rs6.ToString + ")ab"
                End If
                ' With -3 and +4 this gives "F = -12ab".
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) * Int(Rs6)).ToString() + "ab"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Judges one answer against the hidden expected text of the current exercise. On each branch
    ''' exactly one of the two tests holds, so every click stops the timer, shows either the found
    ''' or the missed feedback, and locks Reponse1. With the placeholder item 0 selected, the click
    ''' does nothing.
    ''' </summary>
    Private Sub BtnReponse_Click(sender As Object, e As EventArgs) Handles BtnReponse.Click

        ' Kinds 1 and 3 both end in an algebraic expression and share this check. TextBox2
        ' receives the intermediate step and TextBox3 the full answer.
        If choix.SelectedIndex = 1 Or choix.SelectedIndex = 3 Then
            TextBox2.Text = Tampon1.Text
            TextBox3.Text = Tampon1Ok.Text
            ' Plain string equality: case, spaces and symbols must match Tampon1Ok exactly, so a
            ' blank answer is judged wrong.
            If Reponse1.Text = Tampon1Ok.Text Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False

                TempsFini.Visible = False
                ' Locking the box stops a second try on the same exercise until BtnOperation_Click
                ' or a new selection unlocks it.
                Reponse1.Enabled = False
            End If
            If Reponse1.Text <> Tampon1Ok.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False

                TempsFini.Visible = False
                Reponse1.Enabled = False

            End If
        End If

        ' The numeric exercise reveals three things: the reduced form, the substitution, and the
        ' number itself in Reponse1Ok.
        If choix.SelectedIndex = 2 Then
            TextBox2.Text = Tampon1.Text
            TextBox3.Text = Tampon2.Text
            Reponse1Ok.Text = Tampon1Ok.Text
            ' Reponse1 must hold exactly the digits of the result, such as "109" or "-15". "109.0"
            ' or an added space is judged wrong.
            If Reponse1.Text = Tampon1Ok.Text Then

                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False

                TempsFini.Visible = False
                Reponse1.Enabled = False

            End If
            If Reponse1.Text <> Tampon1Ok.Text Then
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
    ''' Draws a new exercise of the kind already selected. Its body repeats
    ''' choix_SelectedIndexChanged branch by branch, because choosing the same combo item again
    ''' would not raise that event. Make any generator change in both places, or the two routes will
    ''' produce different exercises.
    ''' </summary>
    Private Sub BtnOperation_Click(sender As Object, e As EventArgs) Handles BtnOperation.Click
        'reessayer
        Dim Rs1 As String
        Dim Rs2 As String
        Dim Rs3 As String
        Dim Rs4 As String
        Dim Rs5 As String
        Dim Rs6 As String
        Dim Rs7 As String
        Dim Rs8 As String

        Dim NbrePositif(2) As String
        Dim Nbre(2) As String
        Dim NbreOK(2) As String
        Dim Signe(2) As String
        ' These are fresh locals again, so the offsets are 0 when the sign tables are filled, just
        ' as in the selection handler.
        Dim k, a, b, c, d, d1, g1, h1, p, r, l1, x As Integer
        Dim Variable(3) As String

        'addition et soustraction
        If choix.SelectedIndex = 1 Then

            ' Restarting here also revives a countdown that Timer1_Tick stopped at 0, and Chrono
            ' is put back to 180.
            Timer1.Start()
            Chrono.Text = "180"
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False

            TempsFini.Visible = False

            masquer.Visible = False

            BtnOperation.Visible = True
            BtnReponse.Visible = True

            ' Unlocks the answer box for the new attempt.
            Reponse1.Enabled = True


            masquer.Visible = False
            masquer2.Visible = True
            Chrono.Visible = True

            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            'We usually call the "Randomize" statement before using rnd() to avoid getting the same Integer
            Randomize()
            'on génère les chiffres à choisir de facon aléatoire
            NbrePositif(0 + k) = "-"
            NbrePositif(1 + k) = "+"
            Nbre(0 + d1) = "-"
            Nbre(1 + d1) = "+"
            NbreOK(0 + g1) = "-"
            NbreOK(1 + g1) = "+"
            Signe(0 + g1) = "-"
            Signe(1 + g1) = "+"
            Variable(0 + l1) = "P"
            Variable(1 + l1) = "Q"
            Variable(2 + l1) = "F"
            Randomize()
            a = Int((50 * Rnd()) + 0)
            b = Int((50 * Rnd()) + 0)
            c = Int((50 * Rnd()) + 0)
            d = Int((50 * Rnd()) + 0)
            'on choisi les deux valeurs (x et y) que l'on va substituer
            p = Int((50 * Rnd()) + 0)
            r = Int((50 * Rnd()) + 0)
            'on redimentionne k,d1,g1,h1,l1 pour passer aux variables suivantes
            k = k + 1
            k = Int((2 * Rnd()) + 0)
            d1 = d1 + 1
            d1 = Int((2 * Rnd()) + 0)
            g1 = g1 + 1
            g1 = Int((2 * Rnd()) + 0)
            h1 = h1 + 1
            h1 = Int((2 * Rnd()) + 0)
            l1 = l1 + 1
            ' Same ranges as before: the signs are 0 or 1 and the variable index is 0 to 2.
            l1 = Int((3 * Rnd()) + 0)
            'on pose le problème pour chaque fonction
            Rs1 = NbrePositif(k) + a.ToString
            Rs2 = Nbre(d1) + " " + b.ToString
            Rs3 = NbreOK(g1) + " " + c.ToString
            Rs4 = Signe(h1) + " " + d.ToString

            Rs5 = NbrePositif(k) + a.ToString
            ' The unspaced forms feed Int in the answer computations below.
            Rs6 = Nbre(d1) + b.ToString
            Rs7 = NbreOK(g1) + c.ToString
            Rs8 = Signe(h1) + d.ToString


            reduire.Text = "Réduire l'expression de " + Variable(l1).ToString + " ci-dessous"
            ' Builds the same mixed x, y, x, y expression as the selection handler.
            If NbrePositif(k) = "+" Then
                TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"
            Else
                TextBox1.Text = Variable(l1).ToString + " = " + Rs1.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"

            End If
            'on définit le tampon
            If NbrePositif(k) = "+" Then
                Tampon1.Text = Variable(l1).ToString + " = " + a.ToString + "x " + Rs3.ToString + "x " + Rs2.ToString + "y " + Rs4.ToString + "y"
            Else
                Tampon1.Text = Variable(l1).ToString + " = " + Rs1.ToString + "x " + Rs3.ToString + "x " + Rs2.ToString + "y " + Rs4.ToString + "y"

            End If

            'on définit le résultat littéral
            If (Int(Rs6) + Int(Rs8)) < 0 Then
                ' The expected text and its spacing must stay identical to the selection
                ' handler's, since both feed the same check.
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x - " + Math.Abs(Int(Int(Rs6) + Int(Rs8))).ToString() + "y"
            ElseIf (Int(Rs6) + Int(Rs8)) > 0 Then
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x + " + Int(Int(Rs6) + Int(Rs8)).ToString() + "y"
            Else
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x"

            End If
        End If

        ' valeur numerique
        If choix.SelectedIndex = 2 Then

            Timer1.Start()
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
            ' As in the selection handler, only the numeric kind hides masquer2.
            masquer2.Visible = False
            Chrono.Visible = True

            Reponse1Ok.Text = ""
            Tampon1.Text = ""
            Reponse1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""

            'We usually call the "Randomize" statement before using rnd() to avoid getting the same Integer
            Randomize()
            'on génère les chiffres à choisir de facon aléatoire
            NbrePositif(0 + k) = "-"
            NbrePositif(1 + k) = "+"
            Nbre(0 + d1) = "-"
            Nbre(1 + d1) = "+"
            NbreOK(0 + g1) = "-"
            NbreOK(1 + g1) = "+"
            Signe(0 + g1) = "-"
            Signe(1 + g1) = "+"
            Variable(0 + l1) = "P"
            Variable(1 + l1) = "Q"
            Variable(2 + l1) = "F"
            Randomize()
            a = Int((50 * Rnd()) + 0)
            b = Int((50 * Rnd()) + 0)
            c = Int((50 * Rnd()) + 0)
            d = Int((50 * Rnd()) + 0)
            'on choisi les deux valeurs (x et y) que l'on va substituer
            p = Int((50 * Rnd()) + 0)
            r = Int((50 * Rnd()) + 0)
            'on redimentionne k,d1,g1,h1,l1 pour passer aux variables suivantes
            k = k + 1
            k = Int((2 * Rnd()) + 0)
            d1 = d1 + 1
            d1 = Int((2 * Rnd()) + 0)
            g1 = g1 + 1
            g1 = Int((2 * Rnd()) + 0)
            h1 = h1 + 1
            h1 = Int((2 * Rnd()) + 0)
            l1 = l1 + 1
            l1 = Int((3 * Rnd()) + 0)
            'on pose le problème pour chaque fonction
            Rs1 = NbrePositif(k) + a.ToString
            Rs2 = Nbre(d1) + " " + b.ToString
            Rs3 = NbreOK(g1) + " " + c.ToString
            Rs4 = Signe(h1) + " " + d.ToString

            Rs5 = NbrePositif(k) + a.ToString
            Rs6 = Nbre(d1) + b.ToString
            Rs7 = NbreOK(g1) + c.ToString
            Rs8 = Signe(h1) + d.ToString


            ' The prompt names p and r, which the expected number below uses.
            reduire.Text = "Calculer la valeur de " + Variable(l1).ToString + " pour x = " + p.ToString + " et y = " + r.ToString
            If NbrePositif(k) = "+" Then
                TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"
            Else
                TextBox1.Text = Variable(l1).ToString + " = " + Rs1.ToString + "x " + Rs2.ToString + "y " + Rs3.ToString + "x " + Rs4.ToString + "y"

            End If
            'on définit le tampon
            If (Int(Rs6) + Int(Rs8)) < 0 Then

                Tampon1.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x - " + Math.Abs(Int(Int(Rs6) + Int(Rs8))).ToString() + "y"
            ElseIf (Int(Rs6) + Int(Rs8)) > 0 Then
                Tampon1.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x + " + Int(Int(Rs6) + Int(Rs8)).ToString() + "y"
            Else
                Tampon1.Text = Variable(l1).ToString + " = " + (Int(Rs5) + Int(Rs7)).ToString() + "x"

            End If
            'on définit le résultat littéral

            If Int(Int(Rs6) + Int(Rs8)) < 0 Then
                ' The substitution step uses "x" as the multiplication sign, and a zero y sum goes
                ' to the Else branch.
                Tampon2.Text = (Int(Rs5) + Int(Rs7)).ToString() + "x" + p.ToString() + " - " + Math.Abs(Int(Int(Rs6) + Int(Rs8))).ToString() + "x" + r.ToString()
            Else
                Tampon2.Text = (Int(Rs5) + Int(Rs7)).ToString() + "x" + p.ToString() + " + " + Int(Int(Rs6) + Int(Rs8)).ToString() + "x" + r.ToString()

            End If
            'on définit le résultat numerique
            Tampon1Ok.Text = Int((Int(Rs5) + Int(Rs7)) * p) + Int(Int(Int(Rs6) + Int(Rs8)) * r)
        End If

        ' multiplication
        If choix.SelectedIndex = 3 Then

            Timer1.Start()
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

            'We usually call the "Randomize" statement before using rnd() to avoid getting the same Integer
            Randomize()
            'on génère les chiffres à choisir de facon aléatoire
            NbrePositif(0 + k) = "-"
            NbrePositif(1 + k) = "+"
            Nbre(0 + d1) = "-"
            Nbre(1 + d1) = "+"
            NbreOK(0 + g1) = "-"
            NbreOK(1 + g1) = "+"
            Signe(0 + g1) = "-"
            Signe(1 + g1) = "+"
            Variable(0 + l1) = "P"
            Variable(1 + l1) = "Q"
            Variable(2 + l1) = "F"
            Randomize()
            a = Int((50 * Rnd()) + 0)
            b = Int((50 * Rnd()) + 0)
            c = Int((50 * Rnd()) + 0)
            d = Int((50 * Rnd()) + 0)
            'on choisi les deux valeurs (x et y) que l'on va substituer
            p = Int((50 * Rnd()) + 0)
            r = Int((50 * Rnd()) + 0)
            'on redimentionne k,d1,g1,h1,l1 pour passer aux variables suivantes
            k = k + 1
            k = Int((2 * Rnd()) + 0)
            d1 = d1 + 1
            d1 = Int((2 * Rnd()) + 0)
            g1 = g1 + 1
            g1 = Int((2 * Rnd()) + 0)
            h1 = h1 + 1
            h1 = Int((2 * Rnd()) + 0)
            l1 = l1 + 1
            l1 = Int((3 * Rnd()) + 0)
            ' on génére le facteur
            x = x + 1
            ' 1 gives the a² form and 0 gives the ab form.
            x = Int((2 * Rnd()) + 0)

            'on pose le problème pour chaque fonction
            Rs1 = NbrePositif(k) + a.ToString
            Rs2 = Nbre(d1) + " " + b.ToString
            Rs3 = NbreOK(g1) + " " + c.ToString
            Rs4 = Signe(h1) + " " + d.ToString

            Rs5 = NbrePositif(k) + a.ToString
            Rs6 = Nbre(d1) + b.ToString
            Rs7 = NbreOK(g1) + c.ToString
            Rs8 = Signe(h1) + d.ToString

            ' Both forms write the prompt; only the letters in the expression and answer differ.
            If x = 1 Then

                reduire.Text = "Réduire l'expression de " + Variable(l1).ToString + " ci-dessous"
                If NbrePositif(k) = "+" Then
                    TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "a"
                Else
                    TextBox1.Text = Variable(l1).ToString + " = " + Rs5.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "a"
                End If

                'on définit le tampon
                If NbrePositif(k) = "+" Then
                    Tampon1.Text = Variable(l1).ToString + " = " + (a).ToString + "x" + "(" + Rs6.ToString + ")a²"
                Else
                    Tampon1.Text = Variable(l1).ToString + " = " + (Rs5).ToString + "x" + "(" + Rs6.ToString + ")a²"
                End If

                ' The expected product text matches the one built in the selection handler.
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) * Int(Rs6)).ToString() + "a²"
            Else


                reduire.Text = "Réduire l'expression de " + Variable(l1).ToString + " ci-dessous"
                If NbrePositif(k) = "+" Then
                    TextBox1.Text = Variable(l1).ToString + " = " + a.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "b"
                Else
                    TextBox1.Text = Variable(l1).ToString + " = " + Rs5.ToString + "a" + " x " + "(" + Rs6.ToString + ")" + "b"
                End If

                'on définit le tampon
                If NbrePositif(k) = "+" Then
                    Tampon1.Text = Variable(l1).ToString + " = " + (a).ToString + "x" + "(" + Rs6.ToString + ")ab"
                Else
                    Tampon1.Text = Variable(l1).ToString + " = " + (Rs5).ToString + "x" + "(" + Rs6.ToString + ")ab"
                End If
                ' Here the product is written with ab instead of a².
                Tampon1Ok.Text = Variable(l1).ToString + " = " + (Int(Rs5) * Int(Rs6)).ToString() + "ab"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on each Timer1 interval while an exercise is open. Chrono holds the remaining count as
    ''' text: VB converts it to a number for the subtraction and for the comparison with 0, then
    ''' stores it back as text.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        ' At 0 the attempt ends like a missed answer: the timer stops, the missed image and
        ' TempsFini appear, and Reponse1 is locked. TexteRater keeps its current visibility.
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True

            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse1.Enabled = False
        End If

    End Sub
End Class
