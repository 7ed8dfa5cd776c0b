''' <summary>
''' Runs a timed factorisation drill on one form. Choosing a lesson in choix, or clicking
''' BtnOperation, draws random numbers and signs and writes four things: the exercise to Enonce, a
''' worked step to ReponseOk1 and the expected answer to ReponseOk2, then restarts Timer1 from 180.
''' BtnReponse compares the typed Reponse with ReponseOk2 as plain text and shows the found or
''' missed result, while Timer1_Tick counts Chrono down and shows the time-up result at 0. Lesson 1
''' takes out a common number or a common bracket; lesson 2 covers difference of squares and
''' perfect-square trinomials. The expected answer exists only as ReponseOk2's text, so an exercise
''' must be generated before an answer can be judged.
''' </summary>
Public Class FC1Facto
    '########## 1er formulaire #########
    Private Sub FC1Facto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown only starts once a lesson is chosen or Next is pressed.
        Chrono.Text = "180"
        ' All verdict widgets start hidden, so nothing claims a result before an exercise has been
        ' generated and answered.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        Tampon1.Visible = False
        Tampon2.Visible = False
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        ' masquer and Masquer2 start shown; each new exercise hides masquer but keeps Masquer2,
        ' and submitting an answer in BtnReponse_Click hides Masquer2.
        masquer.Visible = True
        Masquer2.Visible = True
        ' Chrono stays hidden until a lesson branch shows it along with a restarted timer.
        Chrono.Visible = False
        Tampon1.Text = ""
        Reponse.Text = ""
        Tampon2.Text = ""
        ReponseOk1.Text = ""
        ReponseOk2.Text = ""
        Reponse.Text = ""
        Dim RACTION5 As String = "Choice"
        Dim RACTION6 As String = "Factorization : lesson 1"
        Dim RACTION7 As String = "Factorization : lesson 2"
        ' Both generators and BtnReponse_Click test SelectedIndex 1 and 2, so item order is a
        ' contract: index 0 is a placeholder, and inserting an item before the lessons would shift
        ' which lesson each branch produces.
        choix.Items.AddRange(New String() {RACTION5, RACTION6, RACTION7})
        ' Setting index 0 raises SelectedIndexChanged, but the handler has branches only for 1 and
        ' 2, so no exercise is drawn and Timer1 is not started here.
        choix.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Builds a fresh exercise whenever a lesson is picked. ReponseOk2 is what BtnReponse_Click
    ''' later compares against, so every path below must leave it set. The body matches
    ''' BtnOperation_Click line for line, so any change here has to be mirrored there.
    ''' </summary>
    Private Sub choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choix.SelectedIndexChanged
        ' All tables and index variables are locals re-created on each call, so i, j, k, l, m and
        ' o are still 0 when the sign tables are filled below. Only slots 0 and 1 of each sign
        ' table are read.
        Dim Liste(2) As String
        Dim Liste1(2) As String
        Dim Liste2(2) As String
        Dim Liste3(2) As String
        Dim Liste4(2) As String
        Dim Liste5(3) As String
        Dim N As Integer
        Dim N1 As Integer
        Dim N2 As Integer
        Dim N3 As Integer
        Dim N4 As Integer
        Dim N5 As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim p As Integer
        Dim m As Integer
        Dim o As Integer
        Dim expression As String
        Dim expression1 As String
        Dim expression2 As String
        Dim expression3 As String
        Dim result1 As String
        Dim result2 As String
        Dim result3 As String
        Dim result4 As String
        ' Lesson 1: the statement is either a two-term sum with a common number or a sum of two
        ' products sharing a bracket. l picks which one.
        If choix.SelectedIndex = 1 Then
            'choix du temps
            Timer1.Start()
            ' Resetting Chrono to 180 together with Start gives each exercise a full countdown,
            ' even if the previous one timed out or was answered.
            Chrono.Text = "180"
            'rend invisible les autres images
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            'permet les étapes obtenues
            masquer.Visible = False
            'rend visible les boutons et les textbox
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            ' Reponse is disabled after a submission or a timeout, so it must be re-enabled for
            ' the new exercise.
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            'Rend les reponses vides et nulles
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            'tableau
            Randomize()
            ' Because the indexes are 0 at this point, slot 0 of every sign table is "-" and slot
            ' 1 is "+". Liste5 gets "P", "Q", "F" in slots 0 to 2.
            Liste(i + 0) = "-"
            Liste(i + 1) = "+"
            Liste1(j + 0) = "-"
            Liste1(j + 1) = "+"
            Liste2(k + 0) = "-"
            Liste2(k + 1) = "+"
            Liste3(l + 0) = "-"
            Liste3(l + 1) = "+"
            Liste4(m + 0) = "-"
            Liste4(m + 1) = "+"
            Liste5(o + 0) = "P"
            Liste5(o + 1) = "Q"
            Liste5(o + 2) = "F"
            'nombres aleatoires
            Randomize()
            ' Int(Rnd() * 20) is 0 to 19, so N is 1 to 20; the next three draws give 1 to 10.
            N = Int(Rnd() * 20 + 0) + 1
            N1 = Int(Rnd() * 10 + 0) + 1
            N2 = Int(Rnd() * 10 + 0) + 1
            N3 = Int(Rnd() * 10 + 0) + 1
            ' N4 is twice 0..19 plus 1, an odd value 1 to 39. So N4 + 2 is odd (3..41) and N4 + 3
            ' is even (4..42). Being consecutive, they share no factor, which makes N the greatest
            ' common factor of the two coefficients built below.
            N4 = Int(Rnd() * 20 + 0) * 2 + 1
            N5 = Int(Rnd() * 10 + 0) + 1

            ' The incremented value is replaced by the next assignment. The draw Int(Rnd() * 2)
            ' gives 0 or 1, choosing "-" or "+" from the tables, and the same pattern sets j, l, k
            ' and p.
            i = i + 1
            ' make a random index to pick a string
            i = CInt(Int(Rnd() * 2 + 0))
            j = j + 1
            ' make a random index to pick a string
            j = CInt(Int(Rnd() * 2 + 0))
            l = l + 1
            ' make a random index to pick a string
            l = CInt(Int(Rnd() * 2 + 0))
            k = k + 1
            ' make a random index to pick a string
            k = CInt(Int(Rnd() * 2 + 0))
            p = p + 1
            ' make a random index to pick a string
            p = CInt(Int(Rnd() * 2 + 0))
            ' o is drawn from 0 to 2 in lesson 1, but the lesson 1 exercise types are chosen by l,
            ' not o.
            o = o + 1
            ' make a random index to pick a string
            o = CInt(Int(Rnd() * 3 + 0))
            'affichage
            ' affecter a une valeur un montant du tableau
            'a x b
            expression = Liste(i) & N.ToString
            'c x d
            expression1 = Liste1(j) & " " & N1.ToString
            'A x b
            expression2 = Liste2(k) & " " & N2.ToString
            expression3 = Liste3(p) & " " & N3.ToString
            ' Each result string is a signed coefficient such as "+7" or "-3". It prints with its
            ' own sign, and Int turns it back into a number for the sums further down.
            result1 = Liste(i) & N.ToString
            result2 = Liste1(j) & N1.ToString
            result3 = Liste2(k) & N2.ToString
            result4 = Liste3(p) & N3.ToString
            'test
            If Liste3(l) = "+" Then
                ' Common-number type. Example: N 3, N4 5, signs "+" and "-" give Enonce "+21a -
                ' 24b" and ReponseOk1 "+21a - 24b = +3x7a - 3x8b". Coefficients stay at most 20 ×
                ' 42 = 840.
                Enonce.Text = Liste(i) & (N * (N4 + 2)).ToString & "a " & Liste2(k) & " " & (N * (N4 + 3)).ToString & "b"
                ReponseOk1.Text = Liste(i) & (N * (N4 + 2)).ToString & "a " & Liste2(k) & " " & (N * (N4 + 3)).ToString & "b" & " = " & Liste(i) & N.ToString & "x" & (N4 + 2).ToString & "a " & Liste2(k) & " " & N.ToString & "x" & (N4 + 3).ToString & "b"
                ' Exactly one of the four sign pairs matches. A leading "-" is taken out with N,
                ' which flips the sign inside the bracket: "-21a - 24b" expects "-3(7a + 8b)", and
                ' "-21a + 24b" expects "-3(7a - 8b)".
                If Liste(i) = "+" And Liste2(k) = "+" Then
                    ReponseOk2.Text = N.ToString & "(" & (N4 + 2).ToString & "a + " & (N4 + 3).ToString & "b)"
                End If
                If Liste(i) = "-" And Liste2(k) = "-" Then
                    ReponseOk2.Text = "-" & N.ToString & "(" & (N4 + 2).ToString & "a + " & (N4 + 3).ToString & "b)"
                End If
                If Liste(i) = "+" And Liste2(k) = "-" Then
                    ReponseOk2.Text = N.ToString & "(" & (N4 + 2).ToString & "a - " & (N4 + 3).ToString & "b)"
                End If
                If Liste(i) = "-" And Liste2(k) = "+" Then
                    ReponseOk2.Text = "-" & N.ToString & "(" & (N4 + 2).ToString & "a - " & (N4 + 3).ToString & "b)"
                End If
            End If
            'test1
            If Liste3(l) = "-" Then
                ' Common-bracket type: two products sharing (r1x r2y), joined by Liste(i), which
                ' is also the sign of r1. Example: r1 "+2", r2 "-3", r3 "+4", r4 "+5" gives "(+2x
                ' -3y)(+4x +5y) + (+2x -3y)(-3x +4y)".
                Enonce.Text = "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & result3.ToString & "x " & result4.ToString & "y" & ")" & " " & Liste(i).ToString & " " & "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & result2.ToString & "x " & result3.ToString & "y" & ")"
                If Liste(i) = "+" Then
                    ' The worked step pulls the shared bracket out front and puts the two
                    ' remaining brackets inside square brackets, then writes their terms side by
                    ' side after " = ".
                    ReponseOk1.Text = "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "[" & "(" & result3.ToString & "x " & result4.ToString & "y" & ")" & " " & Liste(i).ToString & " " & "(" & result2.ToString & "x " & result3.ToString & "y" & ")" & "]" & " " & " = " & " " & "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & result3.ToString & "x " & result4.ToString & "y " & result2.ToString & "x " & result3.ToString & "y" & ")"
                    ' Grouping gives (r3x r4y) + (r2x r3y) = (r3 + r2)x + (r4 + r3)y. Example: r1
                    ' "+2", r2 "-3", r3 "+4", r4 "+5" gives " (+2x -3y)(1x +9y )". A negative y
                    ' coefficient already prints its "-", so only the positive case adds "+". When
                    ' r4 + r3 is 0, the second branch prints it as "0y".
                    If Int(result4) + Int(result3) > 0 Then
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) + Int(result2)).ToString & "x +" & (Int(result4) + Int(result3)).ToString & "y )"
                    Else
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) + Int(result2)).ToString & "x " & (Int(result4) + Int(result3)).ToString & "y )"
                    End If
                End If
                'test2
                If Liste(i) = "-" Then
                    ' For the minus join, the worked step stops at the square-bracket form with no
                    ' " = " part.
                    ReponseOk1.Text = "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "[" & "(" & result3.ToString & "x " & result4.ToString & "y" & ")" & " " & Liste(i).ToString & " " & "(" & result2.ToString & "x " & result3.ToString & "y" & ")" & "]"
                    ' The second bracket becomes (r3 - r2)x + (r4 - r3)y. Example: r1 "-2", r2
                    ' "+3", r3 "+4", r4 "-1" gives r4 - r3 = -5, which is not > 0, so the expected
                    ' text is " (-2x +3y)(1x -5y )".
                    If Int(result4) - Int(result3) > 0 Then
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) - Int(result2)).ToString & "x +" & (Int(result4) - Int(result3)).ToString & "y )"
                    Else
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) - Int(result2)).ToString & "x " & (Int(result4) - Int(result3)).ToString & "y )"
                    End If
                End If
            End If

        End If
        '#####################################################################
        If choix.SelectedIndex = 2 Then
            'choix du temps
            Timer1.Start()
            ' Lesson 2 repeats the same reset and random draws as lesson 1, but its exercise type
            ' is chosen by o rather than by l.
            Chrono.Text = "180"
            'rend invisible les autres images
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            'permet les étapes obtenues
            masquer.Visible = False
            'rend visible les boutons et les textbox
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            'Rend les reponses vides et nulles
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            'tableau 
            Randomize()
            Liste(i + 0) = "-"
            Liste(i + 1) = "+"
            Liste1(j + 0) = "-"
            Liste1(j + 1) = "+"
            Liste2(k + 0) = "-"
            Liste2(k + 1) = "+"
            Liste3(l + 0) = "-"
            Liste3(l + 1) = "+"
            Liste4(m + 0) = "-"
            Liste4(m + 1) = "+"
            Liste5(o + 0) = "P"
            Liste5(o + 1) = "Q"
            Liste5(o + 2) = "F"
            'nombres aleatoires
            Randomize()
            N = Int(Rnd() * 20 + 0) + 1
            N1 = Int(Rnd() * 10 + 0) + 1
            N2 = Int(Rnd() * 10 + 0) + 1
            N3 = Int(Rnd() * 10 + 0) + 1
            N4 = Int(Rnd() * 20 + 0) * 2 + 1
            N5 = Int(Rnd() * 10 + 0) + 1

            i = i + 1
            ' make a random index to pick a string
            i = CInt(Int(Rnd() * 2 + 0))
            j = j + 1
            ' make a random index to pick a string
            j = CInt(Int(Rnd() * 2 + 0))
            l = l + 1
            ' make a random index to pick a string
            l = CInt(Int(Rnd() * 2 + 0))
            k = k + 1
            ' make a random index to pick a string
            k = CInt(Int(Rnd() * 2 + 0))
            ' Unlike lesson 1, the draw for o that follows adds 1, giving 1 to 3, one value for
            ' each of the three exercise types tested below.
            p = p + 1
            ' make a random index to pick a string
            p = CInt(Int(Rnd() * 2 + 0))
            ' make a random index to pick a string
            o = CInt(Int(Rnd() * 3 + 0) + 1)
            'affichage
            expression = Liste(i) & N.ToString
            'affich pour calcul
            expression1 = Liste1(j) & " " & N1.ToString
            'affich pour calcul
            expression2 = Liste2(k) & " " & N2.ToString
            'affich pour calcul
            expression3 = Liste3(p) & " " & N3.ToString
            'affichage pour calcul
            result1 = Liste(i) & N.ToString
            ' The result strings are built here too, but the lesson 2 statements below use only N,
            ' N1 and Liste(i).
            result2 = Liste1(j) & N1.ToString
            result3 = Liste2(k) & N2.ToString
            result4 = Liste3(p) & N3.ToString
            'test
            If o = 1 Then
                ' o = 1, difference of squares. Example: N 3, N1 2 with "-" gives "9a² - 4",
                ' worked step "9a² - 4  =  (3a)² - (2)²" and expected answer "(3a - 2)(3a + 2)".
                ' With "+", the expected answer is the literal text "impossible".
                Enonce.Text = (N * N).ToString & "a² " & Liste(i).ToString & " " & (N1 * N1).ToString
                If Liste(i) = "-" Then
                    ReponseOk1.Text = (N * N).ToString & "a² " & Liste(i).ToString & " " & (N1 * N1).ToString & "  =  (" & N.ToString & "a)² - (" & (N1).ToString & ")²"
                    ReponseOk2.Text = "(" & N.ToString & "a - " & (N1).ToString & ")" & "(" & N.ToString & "a + " & (N1).ToString & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If
            End If
            'test 2
            If o = 2 Then
                ' o = 2 is the same pattern with a leading coefficient of 1. For example, N1 5
                ' with "-" gives "a² - 25" and expects "(a - 5)(a + 5)".
                Enonce.Text = "a² " & Liste(i).ToString & " " & (N1 * N1).ToString



                If Liste(i) = "-" Then
                    ReponseOk1.Text = "a² " & Liste(i).ToString & " " & (N1 * N1).ToString & "  =  (a)² - (" & (N1).ToString & ")²"

                    ReponseOk2.Text = "(a - " & (N1).ToString & ")" & "(a + " & (N1).ToString & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If
            End If
            'test 3 
            If o = 3 Then
                ' o = 3, perfect-square trinomial: Liste(i) signs only the middle term, and the
                ' last term is always "+". Example: N 3, N1 2 with "-" gives "9a² - 12a + 4" and
                ' expects "(3a - 2)²". Values stay at most 400.
                Enonce.Text = (CInt(N * N)).ToString & "a² " & Liste(i).ToString & " " & CInt((2 * N * N1)).ToString & "a + " & (N1 * N1).ToString


                If Liste(i) = "-" Then
                    ReponseOk1.Text = (CInt(N * N)).ToString & "a² " & Liste(i).ToString & " " & (2 * N * N1).ToString & "a + " & (N1 * N1).ToString & "  =  (" & N.ToString & "a)² - 2x" & N.ToString & "x" & N1.ToString & "a + (" & N1.ToString & ")²"
                    ReponseOk2.Text = "(" & N.ToString & "a - " & N1.ToString & ")²"
                Else
                    ReponseOk1.Text = (CInt(N * N)).ToString & "a² " & Liste(i).ToString & " " & (2 * N * N1).ToString & "a + " & (N1 * N1).ToString & "  =  (" & N.ToString & "a)² + 2x" & N.ToString & "x" & N1.ToString & "a + (" & N1.ToString & ")²"
                    ReponseOk2.Text = "(" & N.ToString & "a + " & N1.ToString & ")²"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Judges one submission. The typed text is compared with ReponseOk2 character for character,
    ''' so spacing, signs and a leading space all have to match what the generator wrote.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Masquer2.Visible = False
        ' With Reponse disabled, only one answer is possible per exercise until a generator
        ' re-enables the box.
        Reponse.Enabled = False
        ' With the placeholder item selected, no verdict is shown, although Masquer2 is still
        ' hidden and Reponse disabled above.
        If choix.SelectedIndex = 1 Then
            ' The two tests are complementary, so exactly one verdict appears, and both stop
            ' Timer1 so a later tick cannot overwrite it with the time-up display.
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If
        ' Lesson 2 is judged the same way. Where ReponseOk2 holds "impossible", the student has to
        ' type that word exactly.
        If choix.SelectedIndex = 2 Then
            If Reponse.Text = ReponseOk2.Text Then
                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
            End If
            If Reponse.Text <> ReponseOk2.Text Then
                Timer1.Stop()
                ImageRater.Visible = True
                TexteRater.Visible = True
                ImageTrouver.Visible = False
                TexteTrouver.Visible = False
                TempsFini.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws a new exercise for the lesson already selected. SelectedIndexChanged does not fire
    ''' when the same item is picked again, so this button is the way to get another exercise
    ''' without switching lessons.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Dim Liste(2) As String
        Dim Liste1(2) As String
        Dim Liste2(2) As String
        Dim Liste3(2) As String
        Dim Liste4(2) As String
        Dim Liste5(3) As String
        Dim N As Integer
        Dim N1 As Integer
        Dim N2 As Integer
        Dim N3 As Integer
        Dim N4 As Integer
        Dim N5 As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim p As Integer
        Dim m As Integer
        Dim o As Integer
        Dim expression As String
        Dim expression1 As String
        Dim expression2 As String
        Dim expression3 As String
        Dim result1 As String
        Dim result2 As String
        Dim result3 As String
        Dim result4 As String
        ' Clicking while "Choice" is selected matches neither branch and leaves the form as it is.
        If choix.SelectedIndex = 1 Then
            'choix du temps
            Timer1.Start()
            Chrono.Text = "180"
            'rend invisible les autres images
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            'permet les étapes obtenues
            masquer.Visible = False
            'rend visible les boutons et les textbox
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            'Rend les reponses vides et nulles
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            'tableau
            Randomize()
            ' As in the list handler, the indexes are still 0 here, which puts "-" at slot 0 and
            ' "+" at slot 1.
            Liste(i + 0) = "-"
            Liste(i + 1) = "+"
            Liste1(j + 0) = "-"
            Liste1(j + 1) = "+"
            Liste2(k + 0) = "-"
            Liste2(k + 1) = "+"
            Liste3(l + 0) = "-"
            Liste3(l + 1) = "+"
            Liste4(m + 0) = "-"
            Liste4(m + 1) = "+"
            Liste5(o + 0) = "P"
            Liste5(o + 1) = "Q"
            Liste5(o + 2) = "F"
            'nombres aleatoires
            Randomize()
            N = Int(Rnd() * 20 + 0) + 1
            N1 = Int(Rnd() * 10 + 0) + 1
            N2 = Int(Rnd() * 10 + 0) + 1
            N3 = Int(Rnd() * 10 + 0) + 1
            ' Keeps N4 odd so that N4 + 2 and N4 + 3 are consecutive and N stays the full common
            ' factor of the statement's coefficients.
            N4 = Int(Rnd() * 20 + 0) * 2 + 1
            N5 = Int(Rnd() * 10 + 0) + 1

            i = i + 1
            ' make a random index to pick a string
            i = CInt(Int(Rnd() * 2 + 0))
            j = j + 1
            ' make a random index to pick a string
            j = CInt(Int(Rnd() * 2 + 0))
            l = l + 1
            ' make a random index to pick a string
            l = CInt(Int(Rnd() * 2 + 0))
            k = k + 1
            ' make a random index to pick a string
            k = CInt(Int(Rnd() * 2 + 0))
            p = p + 1
            ' make a random index to pick a string
            p = CInt(Int(Rnd() * 2 + 0))
            o = o + 1
            ' make a random index to pick a string
            o = CInt(Int(Rnd() * 3 + 0))
            'affichage
            ' affecter a une valeur un montant du tableau
            'a x b
            expression = Liste(i) & N.ToString
            'c x d
            expression1 = Liste1(j) & " " & N1.ToString
            'A x b
            expression2 = Liste2(k) & " " & N2.ToString
            expression3 = Liste3(p) & " " & N3.ToString
            result1 = Liste(i) & N.ToString
            result2 = Liste1(j) & N1.ToString
            result3 = Liste2(k) & N2.ToString
            result4 = Liste3(p) & N3.ToString
            'test
            If Liste3(l) = "+" Then
                Enonce.Text = Liste(i) & (N * (N4 + 2)).ToString & "a " & Liste2(k) & " " & (N * (N4 + 3)).ToString & "b"
                ReponseOk1.Text = Liste(i) & (N * (N4 + 2)).ToString & "a " & Liste2(k) & " " & (N * (N4 + 3)).ToString & "b" & " = " & Liste(i) & N.ToString & "x" & (N4 + 2).ToString & "a " & Liste2(k) & " " & N.ToString & "x" & (N4 + 3).ToString & "b"
                If Liste(i) = "+" And Liste2(k) = "+" Then
                    ' Same example as in the list handler: N 3, N4 5 with "+" and "+" gives "+21a
                    ' + 24b" and expects "3(7a + 8b)".
                    ReponseOk2.Text = N.ToString & "(" & (N4 + 2).ToString & "a + " & (N4 + 3).ToString & "b)"
                End If
                If Liste(i) = "-" And Liste2(k) = "-" Then
                    ReponseOk2.Text = "-" & N.ToString & "(" & (N4 + 2).ToString & "a + " & (N4 + 3).ToString & "b)"
                End If
                If Liste(i) = "+" And Liste2(k) = "-" Then
                    ReponseOk2.Text = N.ToString & "(" & (N4 + 2).ToString & "a - " & (N4 + 3).ToString & "b)"
                End If
                If Liste(i) = "-" And Liste2(k) = "+" Then
                    ReponseOk2.Text = "-" & N.ToString & "(" & (N4 + 2).ToString & "a - " & (N4 + 3).ToString & "b)"
                End If
            End If
            'test1
            If Liste3(l) = "-" Then
                Enonce.Text = "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & result3.ToString & "x " & result4.ToString & "y" & ")" & " " & Liste(i).ToString & " " & "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & result2.ToString & "x " & result3.ToString & "y" & ")"
                If Liste(i) = "+" Then
                    ReponseOk1.Text = "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "[" & "(" & result3.ToString & "x " & result4.ToString & "y" & ")" & " " & Liste(i).ToString & " " & "(" & result2.ToString & "x " & result3.ToString & "y" & ")" & "]" & " " & " = " & " " & "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & result3.ToString & "x " & result4.ToString & "y " & result2.ToString & "x " & result3.ToString & "y" & ")"
                    ' r3 + r2 in front of x is printed without an added "+", so a positive sum
                    ' shows as, for example, "1x", while the y coefficient gets an explicit "+"
                    ' only when it is positive.
                    If Int(result4) + Int(result3) > 0 Then
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) + Int(result2)).ToString & "x +" & (Int(result4) + Int(result3)).ToString & "y )"
                    Else
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) + Int(result2)).ToString & "x " & (Int(result4) + Int(result3)).ToString & "y )"
                    End If
                End If
                'test2
                If Liste(i) = "-" Then
                    ReponseOk1.Text = "(" & result1.ToString & "x " & result2.ToString & "y" & ")" & "[" & "(" & result3.ToString & "x " & result4.ToString & "y" & ")" & " " & Liste(i).ToString & " " & "(" & result2.ToString & "x " & result3.ToString & "y" & ")" & "]"
                    If Int(result4) - Int(result3) > 0 Then
                        ' With "-" signs the differences are used instead: r3 - r2 for x and r4 -
                        ' r3 for y, with the same rule for the "+" before y.
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) - Int(result2)).ToString & "x +" & (Int(result4) - Int(result3)).ToString & "y )"
                    Else
                        ReponseOk2.Text = " (" & result1.ToString & "x " & result2.ToString & "y" & ")" & "(" & (Int(result3) - Int(result2)).ToString & "x " & (Int(result4) - Int(result3)).ToString & "y )"
                    End If
                End If
            End If

        End If
        '#####################################################################
        If choix.SelectedIndex = 2 Then
            'choix du temps
            Timer1.Start()
            ' The countdown restarts for lesson 2 exercises exactly as for lesson 1.
            Chrono.Text = "180"
            'rend invisible les autres images
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            'permet les étapes obtenues
            masquer.Visible = False
            'rend visible les boutons et les textbox
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            masquer.Visible = False
            Masquer2.Visible = True
            Chrono.Visible = True
            'Rend les reponses vides et nulles
            Tampon1.Text = ""
            Tampon2.Text = ""
            ReponseOk1.Text = ""
            ReponseOk2.Text = ""
            Reponse.Text = ""
            Enonce.Text = ""
            'tableau
            Randomize()
            Liste(i + 0) = "-"
            Liste(i + 1) = "+"
            Liste1(j + 0) = "-"
            Liste1(j + 1) = "+"
            Liste2(k + 0) = "-"
            Liste2(k + 1) = "+"
            Liste3(l + 0) = "-"
            Liste3(l + 1) = "+"
            Liste4(m + 0) = "-"
            Liste4(m + 1) = "+"
            Liste5(o + 0) = "P"
            Liste5(o + 1) = "Q"
            Liste5(o + 2) = "F"
            'nombres aleatoires
            Randomize()
            N = Int(Rnd() * 20 + 0) + 1
            N1 = Int(Rnd() * 10 + 0) + 1
            N2 = Int(Rnd() * 10 + 0) + 1
            N3 = Int(Rnd() * 10 + 0) + 1
            N4 = Int(Rnd() * 20 + 0) * 2 + 1
            N5 = Int(Rnd() * 10 + 0) + 1

            i = i + 1
            ' make a random index to pick a string
            i = CInt(Int(Rnd() * 2 + 0))
            j = j + 1
            ' make a random index to pick a string
            j = CInt(Int(Rnd() * 2 + 0))
            l = l + 1
            ' make a random index to pick a string
            l = CInt(Int(Rnd() * 2 + 0))
            k = k + 1
            ' make a random index to pick a string
            k = CInt(Int(Rnd() * 2 + 0))
            p = p + 1
            ' make a random index to pick a string
            p = CInt(Int(Rnd() * 2 + 0))
            ' make a random index to pick a string
            o = CInt(Int(Rnd() * 3 + 0) + 1)
            'affichage
            expression = Liste(i) & N.ToString
            'affich pour calcul
            expression1 = Liste1(j) & " " & N1.ToString
            'affich pour calcul
            expression2 = Liste2(k) & " " & N2.ToString
            'affich pour calcul
            expression3 = Liste3(p) & " " & N3.ToString
            'affichage pour calcul
            result1 = Liste(i) & N.ToString
            result2 = Liste1(j) & N1.ToString
            result3 = Liste2(k) & N2.ToString
            result4 = Liste3(p) & N3.ToString
            'test
            If o = 1 Then
                Enonce.Text = (N * N).ToString & "a² " & Liste(i).ToString & " " & (N1 * N1).ToString
                If Liste(i) = "-" Then
                    ' Only the "-" sign gives a difference of squares; for example N 4, N1 3 shows
                    ' "16a² - 9" and expects "(4a - 3)(4a + 3)".
                    ReponseOk1.Text = (N * N).ToString & "a² " & Liste(i).ToString & " " & (N1 * N1).ToString & "  =  (" & N.ToString & "a)² - (" & (N1).ToString & ")²"
                    ReponseOk2.Text = "(" & N.ToString & "a - " & (N1).ToString & ")" & "(" & N.ToString & "a + " & (N1).ToString & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If
            End If
            'test 2
            If o = 2 Then
                Enonce.Text = "a² " & Liste(i).ToString & " " & (N1 * N1).ToString



                If Liste(i) = "-" Then
                    ReponseOk1.Text = "a² " & Liste(i).ToString & " " & (N1 * N1).ToString & "  =  (a)² - (" & (N1).ToString & ")²"

                    ' Example: N1 7 with "-" gives "a² - 49", worked step "a² - 49  =  (a)² -
                    ' (7)²", and expected answer "(a - 7)(a + 7)".
                    ReponseOk2.Text = "(a - " & (N1).ToString & ")" & "(a + " & (N1).ToString & ")"
                Else
                    ReponseOk1.Text = "impossible"
                    ReponseOk2.Text = "impossible"
                End If
            End If
            'test 3 
            If o = 3 Then
                Enonce.Text = (CInt(N * N)).ToString & "a² " & Liste(i).ToString & " " & CInt((2 * N * N1)).ToString & "a + " & (N1 * N1).ToString


                If Liste(i) = "-" Then
                    ReponseOk1.Text = (CInt(N * N)).ToString & "a² " & Liste(i).ToString & " " & (2 * N * N1).ToString & "a + " & (N1 * N1).ToString & "  =  (" & N.ToString & "a)² - 2x" & N.ToString & "x" & N1.ToString & "a + (" & N1.ToString & ")²"
                    ' Example: N 2, N1 5 with "-" gives "4a² - 20a + 25" and expects "(2a - 5)²";
                    ' with "+" it is "4a² + 20a + 25" and "(2a + 5)²".
                    ReponseOk2.Text = "(" & N.ToString & "a - " & N1.ToString & ")²"
                Else
                    ReponseOk1.Text = (CInt(N * N)).ToString & "a² " & Liste(i).ToString & " " & (2 * N * N1).ToString & "a + " & (N1 * N1).ToString & "  =  (" & N.ToString & "a)² + 2x" & N.ToString & "x" & N1.ToString & "a + (" & N1.ToString & ")²"
                    ReponseOk2.Text = "(" & N.ToString & "a + " & N1.ToString & ")²"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses Chrono's text as the counter. Each tick converts it to a number, subtracts 1 and writes
    ''' it back, so it runs from the 180 set by the generators down to 0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text -= 1
        ' At 0 the result is a failure: TempsFini is shown next to the missed image in place of
        ' TexteRater, and stopping Timer1 keeps the count from going below 0.
        If Chrono.Text = 0 Then
            'image et texte d'echec
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            'rendent invisibles les autres images
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            ' Disabling Reponse stops further typing once time is up; a new exercise re-enables it
            ' and restarts the count.
            Reponse.Enabled = False
        End If
    End Sub

End Class
