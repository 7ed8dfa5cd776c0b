''' <summary>
''' Exercise form for the two equation lessons. Each new exercise puts the statement in Enonce, the
''' worked step in ReponseOk1 and the expected solution set in ReponseOk2. The learner's text is
''' then compared with ReponseOk2.
''' </summary>
Public Class FC1Equation

    ''' <summary>
    ''' At load no lesson is chosen. masquer, the frontmost control by Controls.Add order, covers
    ''' the whole exercise area, and the countdown is kept hidden.
    ''' </summary>
    Private Sub FC1Equation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The countdown only starts once a lesson is chosen or Next is pressed.
        ' Timer1 ticks every 1000 ms and each tick takes 1 from this text, so 180 gives 180
        ' seconds.
        Chrono.Text = "180"

        Me.ImageRater.Visible = False
        Me.ImageTrouver.Visible = False
        Me.TexteRater.Visible = False
        Me.TexteTrouver.Visible = False
        Me.TempsFini.Visible = False
        Me.Tampon1Ok.Visible = False
        Me.Tampon2Ok.Visible = False
        Me.Tampon1.Visible = False
        Me.Tampon2.Visible = False
        Me.BtnOperation.Visible = True
        Me.BtnReponse.Visible = True
        Me.masquer.Visible = True
        Me.Masquer2.Visible = True
        Me.Chrono.Visible = False

        Tampon1.Text = ""

        Reponse.Text = ""
        Tampon2.Text = ""
        ReponseOk1.Text = ""
        ReponseOk2.Text = ""
        Reponse.Text = ""

        'ajoute les differents choix à notre combobox
        Dim C1 As String
        Dim c2 As String
        Dim C3 As String
        C1 = "Choice"
        c2 = "Equation : lesson 1"
        C3 = "Equation : lesson 2"
        Me.choix.Items.AddRange(New String() {C1, c2, C3})
        ' Setting the index raises choix_SelectedIndexChanged, so it must come after AddRange.
        ' Index 0 makes that handler do nothing.
        Me.choix.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Choosing lesson 1 or 2 resets the countdown and the display and draws a first equation.
    ''' BtnOperation_Click repeats the same steps for each next equation.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged

        If (Me.choix.SelectedIndex = 1) Then

            Timer1.Start()
            Chrono.Text = "180"
            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            ' Hiding masquer shows the exercise. Masquer2 stays in front of ReponseOk1 and
            ' ReponseOk2, so the worked answer stays hidden until BtnReponse is clicked.
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Reponse.Enabled = True
            Me.masquer.Visible = False
            Me.Masquer2.Visible = True

            Me.Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""


            Dim i, nb_boucle, p, g, Z, Z1, Z2, Z3, a, b, c, r, b1, b2 As Integer
            Dim Ac, Bc, c1 As String
            Dim s(2), t(2), t1(2), t2(2), t3(2) As String
            Dim qcm(3) As String
            Dim x, j As Integer
            Dim A7 As Integer
            Dim g1, Ap As String

            ' Randomize seeds Rnd from the system timer, so each exercise differs. The sign tables
            ' below are filled while i, a, g, b and c are still 0, giving "-" at index 0 and "+"
            ' at index 1. If the draws ran first, g (up to 39) would index past the three slots.
            Randomize()


            'les différentes opérations possibles

            s(i + 0) = "-" ' signe -
            s(i + 1) = "+" 'signe +

            t(a + 0) = "-" ' signe -
            t(a + 1) = "+" 'signe +

            t1(g + 0) = "-" ' signe -
            t1(g + 1) = "+" 'signe +

            t2(b + 0) = "-" ' signe -
            t2(b + 1) = "+" 'signe +

            t3(c + 0) = "-" ' signe -
            t3(c + 1) = "+" 'signe +

            'les affectations possibles

            qcm(A7 + 0) = "P"
            ' A7 is still 0 here, so qcm fills slots 0 to 2. If A7 were drawn first (up to 3), A7
            ' + 2 would pass the last slot.
            qcm(A7 + 1) = "Q"
            qcm(A7 + 2) = "F"


            Randomize()

            'On affecte un nombre aleatoire à  chacune des variable

            a = Int(50 * Rnd() + 0) + 1
            ' a, b, c and r each lie in 1 to 50, so no coefficient or constant is ever 0.
            b = Int(50 * Rnd() + 0) + 1
            c = Int(50 * Rnd() + 0) + 1
            r = Int(50 * Rnd() + 0) + 1
            ' g is 2k + 1 with k in 0 to 19, so g is odd, from 1 to 39.
            g = (Int(20 * Rnd() + 0)) * 2 + 1 'pour que g soit un impair
            Z = Int(10 * Rnd() + 0) + 1

            'les signes
            i = i + 1
            ' Int(2 * Rnd()) is 0 or 1, which picks "-" or "+" from the sign tables.
            i = Int(2 * Rnd() + 0) 'pour le signe de a

            Z1 = Z1 + 1
            Z1 = Int(2 * Rnd() + 0) 'pour le signe de b

            Z2 = Z2 + 1
            Z2 = Int(2 * Rnd() + 0)

            Z3 = Z3 + 1
            Z3 = Int(2 * Rnd() + 0) 'pour le signe de c

            x = x + 1
            x = Int(2 * Rnd() + 0) 'pour le signe de r

            'le choix de la forme de l'équation

            A7 = (Int(3 * Rnd() + 0)) + 1

            ' A7 above is 1, 2 or 3 and picks one of the three first-degree forms.
            Bc = s(i) & a.ToString 'mettre le signe devant le nombre aleatoire du parametre
            Ap = t(Z1) & " " & b.ToString
            Ac = t1(Z3) & " " & c.ToString
            g1 = t2(x) & " " & r.ToString

            ' Each of Ac, Bc, Ap and c1 is a sign joined to a number with no space, such as "-6"
            ' or "+4". The arithmetic below relies on VB converting these strings to numbers.
            Ac = s(i) & a.ToString
            Bc = t(Z1) & b.ToString
            Ap = t1(Z3) & c.ToString
            c1 = t2(x) & r.ToString

            '###############################################################################################################################################
            '#################################################################### equations 1er degree  ##################################################
            '#############################################################################################################################################

            If A7 = 1 Then
                Me.Enonce.Text = Ac.ToString & "a = " & Bc.ToString
                'C'est une équation de la forme :  100a = 200
                Me.ReponseOk1.Text = Ac.ToString & "a = " & Bc.ToString & "  ---> " & " a = " & Bc.ToString & "/(" & Ac.ToString & ")"

                ' Both operands are converted from text to numbers. Since a and b are at least 1,
                ' the product is never 0, so one of the two branches always sets ReponseOk2. The
                ' fraction is left unreduced: Ac = "-6", Bc = "+4" gives -24 and "S = {-4/6}", and
                ' only that exact text is accepted.
                If Ac * Bc > 0 Then 'Si les deux paramètres sont de même signe alors:

                    Me.ReponseOk2.Text = "S = {" & b.ToString & "/" & a.ToString & "}"

                End If

                If Ac * Bc < 0 Then 'Sinon:

                    Me.ReponseOk2.Text = "S = {" & "-" & b.ToString & "/" & a.ToString & "}"

                End If

            End If

            If A7 = 2 Then

                Me.Enonce.Text = "a " & Ac.ToString & " = " & Bc.ToString
                'C'est une équation de la forme :  a + 100 = 200
                Me.ReponseOk1.Text = "a " & Ac.ToString & " = " & Bc.ToString & "  ---> " & " a = " & Bc.ToString & " - (" & Ac.ToString & ")"
                ' The subtraction binds tighter than &, so it runs on the numbers first: "a -6 =
                ' +4" gives 4 - (-6) = 10 and "S = {10}".
                Me.ReponseOk2.Text = "S = {" & Bc - Ac.ToString & "}"

            End If


            If A7 = 3 Then
                If Ac = Ap Then Ap = t1(Z3) & (a Mod 50 + 1).ToString
                Me.Enonce.Text = Ac.ToString & "a " & Bc.ToString & " = " & Ap.ToString & "a " & c1.ToString
                'C'est une équation de la forme :  100a - 200 = 30a + 40
                Me.ReponseOk1.Text = Ac.ToString & "a " & Bc.ToString & " = " & Ap.ToString & "a " & c1.ToString & "  --->  (" & Ac.ToString & " -(" & Ap.ToString & "))a = " & c1.ToString & " -(" & Bc.ToString & ")"

                ' For example, "+5a -3 = +2a +9" gives 9 - (-3) = 12 over 5 - 2 = 3, so "S =
                ' {12/3}", and "+2a +1 = +5a +7" gives "S = {6/(-3)}". When Ac would equal Ap,
                ' Ap takes the next magnitude, so exactly one branch runs.
                If Ac - Ap > 0 Then ' Si le coefficient de a est positif alors:
                    Me.ReponseOk2.Text = "S = {" & c1 - Bc & "/" & Ac - Ap & "}"
                End If

                If Ac - Ap < 0 Then 'Sinon:

                    Me.ReponseOk2.Text = "S = {" & c1 - Bc & "/(" & Ac - Ap & ")}"

                End If

            End If

        End If


        '###############################################################################################################################################
        '#################################################################### equations 2er degree  ##################################################
        '#############################################################################################################################################

        If Me.choix.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"

            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Reponse.Enabled = True
            Me.masquer.Visible = False
            Me.Masquer2.Visible = True

            Me.Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""

            Dim i, nb_boucle, p, g, Z, Z1, Z2, Z3, a, b, c, r, b1, b2 As Integer
            Dim Ac, Bc, c1, g1, Ap As String
            Dim s(2), t(2), t1(2), t2(2), t3(2) As String
            Dim qcm(3) As String
            Dim x, j As Integer
            Dim A10 As Integer

            Randomize()

            'les différentes operations possibles

            s(i + 0) = "-" ' signe -
            s(i + 1) = "+" 'signe +

            t(a + 0) = "-" ' signe -
            t(a + 1) = "+" 'signe +

            t1(g + 0) = "-" ' signe -
            t1(g + 1) = "+" 'signe +

            t2(b + 0) = "-" ' signe -
            t2(b + 1) = "+" 'signe +

            t3(c + 0) = "-" ' signe -
            t3(c + 1) = "+" 'signe +

            'les affectations possibles

            qcm(A10 + 0) = "P"
            qcm(A10 + 1) = "Q"
            qcm(A10 + 2) = "F"


            Randomize()

            'On affecte un nombre aleatoire à  chacune des variable

            a = Int(50 * Rnd() + 0) + 1
            b = Int(50 * Rnd() + 0) + 1
            c = Int(50 * Rnd() + 0) + 1
            r = Int(50 * Rnd() + 0) + 1
            g = (Int(20 * Rnd() + 0)) * 2 + 1 'pour que g soit un impair
            Z = Int(10 * Rnd() + 0) + 1

            'les signes
            i = i + 1
            i = Int(2 * Rnd() + 0) 'pour le signe de a

            Z1 = Z1 + 1
            Z1 = Int(2 * Rnd() + 0) 'pour le signe de b

            Z2 = Z2 + 1
            Z2 = Int(2 * Rnd() + 0)

            Z3 = Z3 + 1
            Z3 = Int(2 * Rnd() + 0) 'pour le signe de c

            x = x + 1
            x = Int(2 * Rnd() + 0) 'pour le signe de r

            'le choix de la forme de l'équation
            A10 = (Int(2 * Rnd() + 0)) + 1

            ' A10 above is 1 or 2 in this handler.
            Bc = s(i) & a.ToString 'mettre le signe devant le nombre aleatoire du parametre
            Ap = t(Z1) & " " & b.ToString
            Ac = t1(Z3) & " " & c.ToString
            g1 = t2(x) & " " & r.ToString

            Ac = s(i) & a.ToString
            Bc = t(Z1) & b.ToString
            Ap = t1(Z3) & c.ToString
            c1 = t2(x) & r.ToString


            If A10 = 1 Then

                Me.Enonce.Text = "(a " & Ac.ToString & ")(a " & Bc.ToString & ") = 0"
                'C'est une équation de la forme :  (a - 0)(a - 0) = 0, devient (a - 3)(a + 7) = 0
                Me.ReponseOk1.Text = "(a " & Ac.ToString & ")(a " & Bc.ToString & ")" & "  = 0  --->  (a " & Ac.ToString & ") = 0 ou (a " & Bc.ToString & ") = 0"

                ' Unary minus converts the signed text to a number, so "(a -6)(a +4) = 0" gives
                ' roots 6 and -4. The smaller root is written first, as "S = {-4 ; 6}", and equal
                ' roots collapse to one value.
                If -Ac < -Bc Then 'Si la première solution est la plus petite alors;

                    Me.ReponseOk2.Text = "S = {" & -Ac.ToString & " ; " & -Bc.ToString & "}"

                End If


                If -Ac > -Bc Then 'Sinon

                    Me.ReponseOk2.Text = "S = {" & -Bc.ToString & " ; " & -Ac.ToString & "}"

                End If

                If -Ac = -Bc Then ' Si deux solution egal donc une seul :

                    Me.ReponseOk2.Text = "S = {" & -Ac.ToString & "}"

                End If

            End If

            If A10 = 2 Then

                Me.Enonce.Text = "(a " & Ac.ToString & ")" & "² = 0"
                'C'est une équation de la forme :  (a - 300)² = 0
                Me.ReponseOk1.Text = "(a " & Ac.ToString & ")" & "²  = " & "0" & "  --->  (a " & Ac.ToString & ") = 0"
                ' "(a -6)² = 0" gives the single root 6 and "S = {6}".
                Me.ReponseOk2.Text = "S = {" & -Ac.ToString & "}"

            End If

            If A10 = 2 Then

                Me.Enonce.Text = "(a " & Ac.ToString & ")" & "² = 0"
                'C'est une équation de la forme :  (a - 300)² = 0
                Me.ReponseOk1.Text = "(a " & Ac.ToString & ")" & "²  = " & "0" & "  --->  (a " & Ac.ToString & ") = 0"
                Me.ReponseOk2.Text = "S = {" & -Ac.ToString & "}"

            End If

            If A10 = 3 Then
                Me.Enonce.Text = "(" & Ac.ToString & "a)(a " & Bc.ToString & ")" & " = 0"
                ' C'est une équation de la forme :  (3a)(a - 40) = 0
                Me.ReponseOk1.Text = "(" & Ac.ToString & "a)(a " & Bc.ToString & ") = 0  --->  (" & Ac.ToString & "a) = 0 ou (a " & Bc.ToString & ") = 0"

                If -Bc > 0 Then 'Si la solution non nulle est positive alors;
                    Me.ReponseOk2.Text = "S = {" + 0 + " ; " + (-Bc).ToString + "}"


                End If

                If -Bc < 0 Then  'Sinon
                    Me.ReponseOk2.Text = "S = {" + (-Bc).ToString + " ; " + 0 + "}"
                End If


            End If

        End If

    End Sub

    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Removing Masquer2 reveals the worked step and the expected answer. Disabling Reponse
        ' freezes the text being checked.
        Me.Masquer2.Visible = False
        Me.Reponse.Enabled = False
        ' After time-up the solution is shown, but the time-up result stays.
        If Me.Chrono.Text = 0 Then Exit Sub

        'VERIFIER LES REPONSES FOURNI PAR L'UTILISATEUR.
        If Me.choix.SelectedIndex = 1 Then
            ' The check is an exact string match, so spacing, braces and unreduced fractions must
            ' be typed just as ReponseOk2 shows them, for example "S = {-4/6}".
            If (Me.Reponse.Text = Me.ReponseOk2.Text) Then
                Me.Timer1.Stop()
                ' ImageTrouver and ImageRater share one position, as do TexteTrouver, TexteRater
                ' and TempsFini, so each outcome hides the others to keep only one visible.
                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
            End If
            If (Me.Reponse.Text <> Me.ReponseOk2.Text) Then
                Me.Timer1.Stop()
                Me.ImageRater.Visible = True
                Me.TexteRater.Visible = True
                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False
            End If
        End If

        If Me.choix.SelectedIndex = 2 Then
            If (Me.Reponse.Text = Me.ReponseOk2.Text) Then
                Me.Timer1.Stop()
                Me.ImageTrouver.Visible = True
                Me.TexteTrouver.Visible = True
                Me.ImageRater.Visible = False
                Me.TexteRater.Visible = False
                Me.TempsFini.Visible = False
            End If
            If (Me.Reponse.Text <> Me.ReponseOk2.Text) Then
                Me.Timer1.Stop()
                Me.ImageRater.Visible = True
                Me.TexteRater.Visible = True
                Me.ImageTrouver.Visible = False
                Me.TexteTrouver.Visible = False
                Me.TempsFini.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the next equation for the current lesson, with the same ranges and answer formats as
    ''' choix_SelectedIndexChanged. Nothing happens while "Choice" is selected.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click

        If Me.choix.SelectedIndex = 1 Then
            ' The countdown restarts at 180 for every new equation.
            Timer1.Start()
            Chrono.Text = "180"

            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Reponse.Enabled = True
            Me.masquer.Visible = False
            Me.Masquer2.Visible = True

            Me.Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""

            Dim i, nb_boucle, p, g, Z, Z1, Z2, Z3, a, b, c, r, b1, b2 As Integer
            Dim Ac, Bc, c1 As String
            Dim s(2), t(2), t1(2), t2(2), t3(2) As String
            Dim qcm(3) As String
            Dim x, j As Integer
            Dim A7 As Integer
            Dim g1, Ap As String


            Randomize()

            'les différentes opérations possibles

            s(i + 0) = "-" ' signe -
            s(i + 1) = "+" 'signe +

            t(a + 0) = "-" ' signe -
            t(a + 1) = "+" 'signe +

            t1(g + 0) = "-" ' signe -
            t1(g + 1) = "+" 'signe +

            t2(b + 0) = "-" ' signe -
            t2(b + 1) = "+" 'signe +

            t3(c + 0) = "-" ' signe -
            t3(c + 1) = "+" 'signe +

            'les affectations possibles

            qcm(A7 + 0) = "P"
            qcm(A7 + 1) = "Q"
            qcm(A7 + 2) = "F"


            Randomize()

            'On affecte un nombre aleatoire à  chacune des variable

            a = Int(50 * Rnd() + 0) + 1
            b = Int(50 * Rnd() + 0) + 1
            c = Int(50 * Rnd() + 0) + 1
            r = Int(50 * Rnd() + 0) + 1
            g = (Int(20 * Rnd() + 0)) * 2 + 1 'pour que g soit un impair
            Z = Int(10 * Rnd() + 0) + 1

            'les signes
            i = i + 1
            i = Int(2 * Rnd() + 0) 'pour le signe de a

            Z1 = Z1 + 1
            Z1 = Int(2 * Rnd() + 0) 'pour le signe de b

            Z2 = Z2 + 1
            Z2 = Int(2 * Rnd() + 0)

            Z3 = Z3 + 1
            Z3 = Int(2 * Rnd() + 0) 'pour le signe de c

            x = x + 1
            x = Int(2 * Rnd() + 0) 'pour le signe de r

            'le choix de la forme de l'équation

            A7 = Int(3 * Rnd() + 0) + 1

            Bc = s(i) & a.ToString 'mettre le signe devant le nombre aleatoire du parametre
            Ap = t(Z1) & " " & b.ToString
            Ac = t1(Z3) & " " & c.ToString
            g1 = t2(x) & " " & r.ToString

            Ac = s(i) & a.ToString
            Bc = t(Z1) & b.ToString
            Ap = t1(Z3) & c.ToString
            c1 = t2(x) & r.ToString

            '###############################################################################################################################################
            '########################################################  premier degree  #############################################
            '#############################################################################################################################################

            If A7 = 1 Then
                Me.Enonce.Text = Ac.ToString & "a = " & Bc.ToString
                'C'est une équation de la forme :  100a = 200
                Me.ReponseOk1.Text = Ac.ToString & "a = " & Bc.ToString & "  ---> " & " a = " & Bc.ToString & "/(" & Ac.ToString & ")"

                ' Same sign rule and unreduced fraction as in choix_SelectedIndexChanged.
                If Ac * Bc > 0 Then 'Si les deux paramètres sont de même signe alors:

                    Me.ReponseOk2.Text = "S = {" & b.ToString & "/" & a.ToString & "}"

                End If

                If Ac * Bc < 0 Then 'Sinon:

                    Me.ReponseOk2.Text = "S = {" & "-" & b.ToString & "/" & a.ToString & "}"

                End If

            End If

            If A7 = 2 Then

                Me.Enonce.Text = "a " & Ac.ToString & " = " & Bc.ToString
                'C'est une équation de la forme :  a + 100 = 200
                Me.ReponseOk1.Text = "a " & Ac.ToString & " = " & Bc.ToString & "  ---> " & " a = " & Bc.ToString & " - (" & Ac.ToString & ")"
                Me.ReponseOk2.Text = "S = {" & Bc - Ac.ToString & "}"

            End If


            If A7 = 3 Then
                If Ac = Ap Then Ap = t1(Z3) & (a Mod 50 + 1).ToString
                Me.Enonce.Text = Ac.ToString & "a " & Bc.ToString & " = " & Ap.ToString & "a " & c1.ToString
                'C'est une équation de la forme :  100a - 200 = 30a + 40
                Me.ReponseOk1.Text = Ac.ToString & "a " & Bc.ToString & " = " & Ap.ToString & "a " & c1.ToString & "  --->  (" & Ac.ToString & " -(" & Ap.ToString & "))a = " & c1.ToString & " -(" & Bc.ToString & ")"

                If Ac - Ap > 0 Then ' Si le coefficient de a est positif alors:
                    Me.ReponseOk2.Text = "S = {" & c1 - Bc & "/" & Ac - Ap & "}"
                End If

                If Ac - Ap < 0 Then 'Sinon:

                    Me.ReponseOk2.Text = "S = {" & c1 - Bc & "/(" & Ac - Ap & ")}"

                End If

            End If

        End If

        '###############################################################################################################################################
        '########################################################  second degree #############################################
        '#############################################################################################################################################

        If Me.choix.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = "180"

            Me.ImageRater.Visible = False
            Me.ImageTrouver.Visible = False
            Me.TexteRater.Visible = False
            Me.TexteTrouver.Visible = False
            Me.TempsFini.Visible = False
            Me.masquer.Visible = False
            Me.BtnOperation.Visible = True
            Me.BtnReponse.Visible = True
            Me.Reponse.Enabled = True
            Me.masquer.Visible = False
            Me.Masquer2.Visible = True

            Me.Chrono.Visible = True

            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""


            Dim i, nb_boucle, p, g, Z, Z1, Z2, Z3, a, b, c, r, b1, b2 As Integer
            Dim Ac, Bc, c1, g1, Ap As String
            Dim s(2), t(2), t1(2), t2(2), t3(2) As String
            Dim qcm(3) As String
            Dim x, j As Integer
            Dim A4 As Integer


            Randomize()

            'les différentes opérations possibles

            s(i + 0) = "-" ' signe -
            s(i + 1) = "+" 'signe +

            t(a + 0) = "-" ' signe -
            t(a + 1) = "+" 'signe +

            t1(g + 0) = "-" ' signe -
            t1(g + 1) = "+" 'signe +

            t2(b + 0) = "-" ' signe -
            t2(b + 1) = "+" 'signe +

            t3(c + 0) = "-" ' signe -
            t3(c + 1) = "+" 'signe +

            'les affectations possibles

            qcm(A4 + 0) = "P"
            qcm(A4 + 1) = "Q"
            qcm(A4 + 2) = "F"


            Randomize()

            'On affecte un nombre aleatoire à  chacune des variable

            a = Int(50 * Rnd() + 0) + 1
            b = Int(50 * Rnd() + 0) + 1
            c = Int(50 * Rnd() + 0) + 1
            r = Int(50 * Rnd() + 0) + 1
            g = (Int(20 * Rnd() + 0)) * 2 + 1 'pour que g soit un impair
            Z = Int(10 * Rnd() + 0) + 1

            'les signes
            i = i + 1
            i = Int(2 * Rnd() + 0) 'pour le signe de a

            Z1 = Z1 + 1
            Z1 = Int(2 * Rnd() + 0) 'pour le signe de b

            Z2 = Z2 + 1
            Z2 = Int(2 * Rnd() + 0)

            Z3 = Z3 + 1
            Z3 = Int(2 * Rnd() + 0) 'pour le signe de c

            x = x + 1
            x = Int(2 * Rnd() + 0) 'pour le signe de r

            'le choix de la forme de l'équation

            A4 = (Int(3 * Rnd() + 0)) + 1

            ' A4 above is 1, 2 or 3, so the (Ac a)(a Bc) = 0 form can come up here.
            Bc = s(i) & a.ToString 'mettre le signe devant le nombre aleatoire du parametre
            Ap = t(Z1) & " " & b.ToString
            Ac = t1(Z3) & " " & c.ToString
            g1 = t2(x) & " " & r.ToString

            Ac = s(i) & a.ToString
            Bc = t(Z1) & b.ToString
            Ap = t1(Z3) & c.ToString
            c1 = t2(x) & r.ToString


            If A4 = 1 Then

                Me.Enonce.Text = "(a " & Ac.ToString & ")(a " & Bc.ToString & ") = 0"
                'C'est une équation de la forme :  (a - 0)(a - 0) = 0, devient (a - 3)(a + 7) = 0
                Me.ReponseOk1.Text = "(a " & Ac.ToString & ")(a " & Bc.ToString & ")" & "  = 0  --->  (a " & Ac.ToString & ") = 0 ou (a " & Bc.ToString & ") = 0"

                ' Same ascending order of roots as in choix_SelectedIndexChanged.
                If -Ac < -Bc Then 'Si la première solution est la plus petite alors;

                    Me.ReponseOk2.Text = "S = {" & -Ac.ToString & " ; " & -Bc.ToString & "}"

                End If


                If -Ac > -Bc Then 'Sinon

                    Me.ReponseOk2.Text = "S = {" & -Bc.ToString & " ; " & -Ac.ToString & "}"

                End If

                If -Ac = -Bc Then ' Si deux solution egal donc une seul :

                    Me.ReponseOk2.Text = "S = {" & -Ac.ToString & "}"

                End If

            End If

            If A4 = 2 Then

                Me.Enonce.Text = "(a " & Ac.ToString & ")" & "² = 0"
                'C'est une équation de la forme :  (a - 300)² = 0
                Me.ReponseOk1.Text = "(a " & Ac.ToString & ")" & "²  = " & "0" & "  --->  (a " & Ac.ToString & ") = 0"
                Me.ReponseOk2.Text = "S = {" & -Ac.ToString & "}"

            End If

            If A4 = 3 Then
                Me.Enonce.Text = "(" & Ac.ToString & "a)(a " & Bc.ToString & ")" & " = 0"
                ' C'est une équation de la forme :  (3a)(a - 40) = 0
                Me.ReponseOk1.Text = "(" & Ac.ToString & "a)(a " & Bc.ToString & ") = 0  --->  (" & Ac.ToString & "a) = 0 ou (a " & Bc.ToString & ") = 0"

                ' For example, "(+5a)(a -3) = 0" has roots 0 and 3, giving "S = {0 ; 3}". Zero
                ' goes on whichever side keeps the set ascending. Bc is never 0, so one branch
                ' always runs.
                If -Bc > 0 Then 'Si la solution non nulle est positive alors;
                    Me.ReponseOk2.Text = "S = {" & "0" + " ; " & -Bc.ToString & "}"


                End If

                If -Bc < 0 Then  'Sinon
                    Me.ReponseOk2.Text = "S = {" & -Bc.ToString & " ; " & "0}"
                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs every second while Timer1 is on. Chrono.Text is converted to a number for the
    ''' subtraction and the comparison, then written back as text.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'CHRONO, DUREE DU TEST A 180 SECONDES
        Me.Chrono.Text -= 1


        'Verification du temps passé: si le temps est fini, la réponse est bloquée
        If Me.Chrono.Text = 0 Then
            'On arrete le chrono
            Me.Timer1.Stop()
            Me.ImageRater.Visible = True
            Me.TempsFini.Visible = True
            Me.ImageTrouver.Visible = False
            Me.TexteTrouver.Visible = False
            ' Once time is out, Reponse no longer takes typing, and TempsFini is shown in the
            ' place of TexteRater.
            Me.Reponse.Enabled = False
        End If


    End Sub


End Class
