' Builds a timed algebra expansion exercise whenever a level is picked in the NiveauFait list.
' Index 0 draws a difference-of-squares product or a squared binomial, and index 1 draws either
' two signed binomials or a signed monomial times a binomial. The handler shows the expression in
' OperationFait and writes the expected expanded form, as text, into the hidden Tampon1Ok box.
' Each round starts Timer1 and loads Chrono from the first row of ListView4. It then hides the
' previous round's result images and texts and disables NiveauFait, so the level cannot change
' while the round runs.
Partial Public Class FC1DevoirDevelop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tampon1Ok receives the expected expanded answer for the current exercise and is set
    ''' invisible when a level-1 round starts.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Only indices 0 and 1 do anything, so any other selection leaves the form unchanged. Each
    ''' branch draws fresh random numbers on every call.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then
            'Debut Niveau 1
            Timer1.Start()
            ' Reads the third column of ListView4's first row, so an empty ListView4 makes this
            ' line throw.
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim Reduction(2) As String
            Dim Reduction2(2) As String
            Dim Reduction3(2) As String
            Dim Reduction4(2) As String
            Dim Reduction5(2) As String
            Dim Multiplication(3) As String
            Dim I, J, M, X1, X2, X3, S As Integer
            Randomize()

            ' I, J, X1, M, X3 and S are still zero here, so each sign table gets "-" at index 0
            ' and "+" at index 1. Index 2 stays Nothing, and the random indices drawn below only
            ' reach 0 or 1.
            Reduction(I + 0) = "-"
            Reduction(I + 1) = "+"
            Reduction2(J + 0) = "-"
            Reduction2(J + 1) = "+"
            Reduction3(X1 + 0) = "-"
            Reduction3(X1 + 1) = "+"
            Reduction4(M + 0) = "-"
            Reduction4(M + 1) = "+"
            Reduction5(X3 + 0) = "-"
            Reduction5(X3 + 1) = "+"
            Multiplication(S + 0) = "P"
            Multiplication(S + 1) = "Q"
            Multiplication(S + 2) = "F"

            Dim X, Y, W, Z, P As Integer
            Randomize()
            ' Rnd returns a value in [0,1), so Int(20 * Rnd()) + 1 lies between 1 and 20. P is
            ' always odd, from 1 to 39.
            X = Int(20 * Rnd() + 0) + 1 'X entre 1 et 20
            Y = Int(10 * Rnd() + 0) + 1
            W = Int(10 * Rnd() + 0) + 1 'W et Z entre 1 et 10
            Z = Int(10 * Rnd() + 0) + 1
            P = Int(20 * Rnd() + 0) * 2 + 1

            Dim K As Integer
            K = Int(10 * Rnd() + 0) + 1 'K entre 1 et 10
            I = I + 1
            ' Int(2 * Rnd()) is 0 or 1 and replaces the value set on the line before, so "-" and
            ' "+" are picked with equal odds.
            I = Int(2 * Rnd() + 0)
            J = J + 1
            J = Int(2 * Rnd() + 0)
            M = M + 1
            M = Int(2 * Rnd() + 0)
            X1 = X1 + 1
            X1 = Int(2 * Rnd() + 0)
            X2 = X2 + 1
            X2 = Int(2 * Rnd() + 0)
            ' S is 1, 2 or 3 and selects which of the three exercise forms is set up below.
            S = Int(3 * Rnd() + 0) + 1
            Dim K1, K2, K3, K4, K5, K6, K7, K8 As String
            ' Each string is a sign followed by a magnitude, such as "-7" or "+3". K4 and K8 take
            ' their sign from X2, not M.
            K1 = (Reduction(I) & X.ToString)
            K2 = (Reduction2(J) & " " & Y.ToString)
            K3 = (Reduction3(X1) & " " & W.ToString)
            K4 = (Reduction4(X2) & " " & Z.ToString)
            K5 = (Reduction(I) & X.ToString)
            K6 = (Reduction2(J) & Y.ToString)
            K7 = (Reduction3(X1) & W.ToString)
            K8 = (Reduction4(X2) & Z.ToString)

            ' With X = 3 and Y = 4, this shows "(3a - 4)(3a + 4)" and expects "9a²-16".
            If S = 1 Then
                OperationFait.Text = ("(" & X.ToString & "a - " & Y.ToString & ")(" & X.ToString & "a + " & Y.ToString & ")")
                Tampon1Ok.Text = (X * X).ToString & "a²-" & (Y * Y).ToString
            End If

            ' With X = 3 and Y = 4, this expects "9a²-24a+16". The S = 3 case below expects
            ' "9a²+24a+16".
            If S = 2 Then
                OperationFait.Text = ("(" & X.ToString & "a - " & Y.ToString & ")²")
                Tampon1Ok.Text = (X * X).ToString & "a²-" & (2 * X * Y).ToString & "a+" & (Y * Y).ToString
            End If

            If S = 3 Then
                OperationFait.Text = ("(" & X.ToString & "a + " & Y.ToString & ")²")
                Tampon1Ok.Text = (X * X).ToString & "a²+" & (2 * X * Y).ToString & "a+" & (Y * Y).ToString
            End If

            ' Hides whatever outcome the previous round displayed.
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False

            Nombre2.Visible = True
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            TamponSolution.Visible = False
            TamponGrand.Visible = False
            masquer.Visible = False

            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            ' The level list stays locked from here on, because this handler never re-enables it.
            NiveauFait.Enabled = False

            Reponse2.Visible = False
            Reponse2.Enabled = True

            ReponseOk.Text = ("")
            Reponse.Text = ("")

            'Fin Niveau 1
        End If


        If NiveauFait.SelectedIndex = 1 Then
            'Debut Niveau 2
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text

            Dim Reduction(2) As String
            Dim Reduction2(2) As String
            Dim Reduction3(2) As String
            Dim Reduction4(2) As String
            Dim Reduction5(2) As String
            Dim Multiplication(3) As String
            Dim I, J, M, X1, X2, X3, S As Integer
            Randomize()

            Reduction(I + 0) = "-"
            Reduction(I + 1) = "+"
            Reduction2(J + 0) = "-"
            Reduction2(J + 1) = "+"
            Reduction3(X1 + 0) = "-"
            Reduction3(X1 + 1) = "+"
            Reduction4(M + 0) = "-"
            Reduction4(M + 1) = "+"
            Reduction5(X3 + 0) = "-"
            Reduction5(X3 + 1) = "+"
            Multiplication(S + 0) = "P"
            Multiplication(S + 1) = "Q"
            Multiplication(S + 2) = "F"

            Dim X, Y, W, Z, P As Integer
            Randomize()
            X = Int(20 * Rnd() + 0) + 1 'X entre 1 et 20
            Y = Int(10 * Rnd() + 0) + 1
            W = Int(10 * Rnd() + 0) + 1 'W et Z entre 1 et 10
            Z = Int(10 * Rnd() + 0) + 1
            P = Int(20 * Rnd() + 0) * 2 + 1

            Dim K As Integer
            K = Int(10 * Rnd() + 0) + 1 'K entre 1 et 10
            I = I + 1
            I = Int(2 * Rnd() + 0)
            J = J + 1
            J = Int(2 * Rnd() + 0)
            M = M + 1
            M = Int(2 * Rnd() + 0)
            X1 = X1 + 1
            X1 = Int(2 * Rnd() + 0)
            X2 = X2 + 1
            X2 = Int(2 * Rnd() + 0)
            S = Int(3 * Rnd() + 0) + 1
            Dim K1, K2, K3, K4, K5, K6, K7, K8 As String
            K1 = (Reduction(I) & X.ToString)
            K2 = (Reduction2(J) & " " & Y.ToString)
            K3 = (Reduction3(X1) & " " & W.ToString)
            K4 = (Reduction4(X2) & " " & Z.ToString)
            K5 = (Reduction(I) & X.ToString)
            K6 = (Reduction2(J) & Y.ToString)
            K7 = (Reduction3(X1) & W.ToString)
            K8 = (Reduction4(X2) & Z.ToString)

            If S = 1 Then
                ' The signs come from the strings themselves, so the display reads, for example,
                ' "(-3a +2b)(+5a -4b) ".
                OperationFait.Text = ("(" & K5.ToString & "a " & K6.ToString & "b)(" & K7.ToString & "a " & K8.ToString & "b) ")

                ' Multiplying the sign-prefixed strings converts them to numbers. The expansion is
                ' K5K7 a² + (K5K8 + K6K7) ab + K6K8 b². The six branches decide where to insert
                ' "+", because a negative number's ToString already carries its "-". K6*K8 is
                ' never zero, since Y and Z are at least 1, so exactly one branch matches. For
                ' example, K5=-3, K6=+2, K7=+5, K8=-4 gives a middle of 12+10=22 and a last term
                ' of -8. The third branch then yields "-15a²+22ab-8b²".
                If (K5 * K8) + (K6 * K7) < 0 And K6 * K8 < 0 Then
                    Tampon1Ok.Text = (K5 * K7).ToString & "a²" & ((K5 * K8) + (K6 * K7)).ToString & "ab" & (K6 * K8).ToString & "b²"
                End If

                If (K5 * K8) + (K6 * K7) > 0 And K6 * K8 > 0 Then
                    Tampon1Ok.Text = (K5 * K7).ToString & "a²+" & ((K5 * K8) + (K6 * K7)).ToString & "ab+" & (K6 * K8).ToString & "b²"
                End If

                If (K5 * K8) + (K6 * K7) > 0 And K6 * K8 < 0 Then
                    Tampon1Ok.Text = (K5 * K7).ToString & "a²+" & ((K5 * K8) + (K6 * K7)).ToString & "ab" & (K6 * K8).ToString & "b²"
                End If

                If (K5 * K8) + (K6 * K7) < 0 And K6 * K8 > 0 Then
                    Tampon1Ok.Text = (K5 * K7).ToString & "a²" & ((K5 * K8) + (K6 * K7)).ToString & "ab+" & (K6 * K8).ToString & "b²"
                End If

                ' A zero middle sum drops the ab term. For example, K5=+2, K6=+3, K7=+2, K8=-3
                ' gives -6+6=0 and the answer "4a²-9b²".
                If (K5 * K8) + (K6 * K7) = 0 And K6 * K8 < 0 Then
                    Tampon1Ok.Text = (K5 * K7).ToString & "a²" & (K6 * K8).ToString & "b²"
                End If

                If (K5 * K8) + (K6 * K7) = 0 And K6 * K8 > 0 Then
                    Tampon1Ok.Text = (K5 * K7).ToString & "a²+" & (K6 * K8).ToString & "b²"
                End If

            End If

            ' For example, K5=-3, K7=+5, K8=-4 displays "-3(+5a -4b)" and expects "-15a+12b". The
            ' leading coefficient never gets a "+", and K5*K8 is never zero, so one of the two
            ' branches always fires.
            If S = 2 Then
                OperationFait.Text = (K5.ToString & "(" & K7.ToString & "a " & K8.ToString & "b)")

                If K5 * K8 < 0 Then
                    Tampon1Ok.Text = ((K5 * K7).ToString & "a" & (K5 * K8).ToString & "b")
                End If
                If K5 * K8 > 0 Then
                    Tampon1Ok.Text = ((K5 * K7).ToString & "a+" & (K5 * K8).ToString & "b")
                End If
            End If

            If S = 3 Then
                ' The same values display "-3a(+5a -4)" and expect "-15a²+12a".
                OperationFait.Text = (K5.ToString & "a(" & K7.ToString & "a " & K8.ToString & ")")
                If K5 * K8 < 0 Then
                    Tampon1Ok.Text = ((K5 * K7).ToString & "a²" & (K5 * K8).ToString & "a")
                End If
                If K5 * K8 > 0 Then
                    Tampon1Ok.Text = ((K5 * K7).ToString & "a²+" & (K5 * K8).ToString & "a")
                End If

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
            ' Unlike level 1, this level makes BtnOperation and BtnReponse visible while leaving
            ' them disabled. It also clears Reponse2 and Reponse2Ok.
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ("")
            Reponse.Text = ("")
            Reponse2.Text = ("")
            Reponse2Ok.Text = ("")

            'Fin Niveau 2
        End If
    End Sub
End Class
