' Builds a random factoring exercise when a level is picked in NiveauFait, writing the expression
' into OperationFait and the expected factored form into the hidden Tampon1Ok box. Level 0 draws
' either two monomials sharing a numeric factor or a sum of two products sharing a binomial
' factor; level 1 draws a difference or sum of squares, or a perfect-square trinomial. Each level
' starts Timer1, copies the third column of ListView4's first row into Chrono, resets the outcome
' visuals and answer boxes, and disables NiveauFait so the level cannot change while the round
' runs.
Partial Public Class C1DevoirFacto
    Inherits System.Windows.Forms.Form

    Private y As Integer
    Private x As Integer

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Receives the expected factored answer for the current exercise; every level hides it when a
    ''' new exercise is drawn.
    ''' </summary>
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim n As String
        Dim n2 As String
        Dim n3 As String
        Dim n4 As String
        Dim n5 As String
        Dim n6 As String
        Dim n7 As String
        Dim n8 As String


        Dim nombrea As Integer '1er nombre
        Dim nombreb As Integer '2eme nombre 
        Dim nombrec As Integer
        Dim nombred As Integer
        Dim t, t1 As Integer
        Dim numeros As Integer
        Dim signe(2) As String
        Dim signeb(2) As String
        Dim signec(2) As String
        Dim signed(2) As String
        Dim signee(2) As String
        Dim lettre(3) As String
        Dim j As Integer
        Dim v, w, b As Integer
        Dim resultat As Integer
        Dim resultat2 As Integer
        Dim op, op4, op7 As Integer
        Dim opb As Integer

        ' Level 0: common-factor exercises.
        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            ' In every sign table index 0 is "-" and index 1 is "+", so each random 0 or 1 index
            ' below picks a sign.
            signe(0) = "-"
            signe(1) = "+"
            signeb(0) = "-"
            signeb(1) = "+"
            signec(0) = "-"
            signec(1) = "+"
            signed(0) = "-"
            signed(1) = "+"
            signee(0) = "-"
            signee(1) = "+"
            lettre(0) = "P"
            lettre(1) = "Q"
            lettre(2) = "F"
            Randomize()
            ' nombrea falls in 1 to 20 and the other numbers in 1 to 10; resultat =
            ' Int(Rnd*20)*2+1 is always odd, from 1 to 39.
            nombrea = Int((20 - 0) * Rnd()) + 1
            nombreb = Int((10 - 0) * Rnd()) + 1
            nombrec = Int((10 - 0) * Rnd()) + 1
            nombred = Int((10 - 0) * Rnd()) + 1
            resultat = Int(Rnd() * 20 - 0) * 2 + 1
            resultat2 = Int((10 - 0) * Rnd()) + 1

            ' Only the second assignment of each pair counts: it leaves the index at 0 or 1,
            ' whatever the increment gave.
            j = j + 1
            j = Int(Rnd() * 2 - 0)
            b = b + 1
            b = Int(Rnd() * 2 - 0)
            w = w + 1
            w = Int(Rnd() * 2 - 0)
            op = op + 1
            op = Int(Rnd() * 2 - 0)
            opb = opb + 1
            opb = Int(Rnd() * 2 - 0)
            t = t + 1
            t = Int(Rnd() * 3 - 0)
            n = signe(j) & nombrea.ToString
            n2 = signeb(b) & " " & nombreb.ToString
            n3 = signec(op) & " " & nombrec.ToString
            n4 = signed(opb) & " " & nombred.ToString
            n5 = signe(j) & nombrea.ToString
            n6 = signeb(b) & nombreb.ToString
            n7 = signec(op) & nombrec.ToString
            n8 = signed(opb) & nombred.ToString

            ' Because resultat is odd, resultat+2 and resultat+3 are consecutive integers with no
            ' common divisor, so nombrea is the greatest common factor of both coefficients.
            ' Example: nombrea=3, resultat=5, j=1, op=0 gives "+21a - 24b" and expects "3(7a-8b)".
            If signed(w) = "+" Then
                OperationFait.Text = signe(j) & (nombrea * (resultat + 2)).ToString & "a " & signe(op) & " " & (nombrea * (resultat + 3)).ToString & "b"
                If signe(j) = "+" And signe(op) = "+" Then
                    Tampon1Ok.Text = nombrea.ToString & "(" & (resultat + 2).ToString & "a+" & (resultat + 3).ToString & "b)"
                End If
                ' When the leading term is negative, -nombrea is factored out, so the inner sign
                ' flips: "- -" becomes "+" and "- +" becomes "-".
                If signe(j) = "-" And signe(op) = "-" Then
                    Tampon1Ok.Text = "-" & nombrea.ToString & "(" & (resultat + 2).ToString & "a+" & (resultat + 3).ToString & "b)"
                End If
                If signe(j) = "+" And signe(op) = "-" Then
                    Tampon1Ok.Text = nombrea.ToString & "(" & (resultat + 2).ToString & "a-" & (resultat + 3).ToString & "b)"
                End If
                If signe(j) = "-" And signe(op) = "+" Then
                    Tampon1Ok.Text = "-" & nombrea.ToString & "(" & (resultat + 2).ToString & "a-" & (resultat + 3).ToString & "b)"
                End If
            End If
            ' Both products share the factor (n5x n6y); the expected answer keeps it and adds the
            ' other factors coefficient by coefficient, (n7 ± n6)x and (n8 ± n7)y, following sign
            ' j.
            If signed(w) = "-" Then
                OperationFait.Text = "(" & n5.ToString & "x " & n6.ToString & "y)(" & n7.ToString & "x " & n8.ToString & "y) " & signe(j).ToString & " (" & n5.ToString & "x " & n6.ToString & "y)(" & n6.ToString & "x " & n7.ToString & "y)"

                If signe(j) = "+" Then
                    ' Int turns the signed strings back into numbers; "+" is written only before a
                    ' positive y coefficient, since a negative one carries its own minus. Example:
                    ' n5="+2", n6="-3", n7="+4", n8="-1" gives x coefficient 4+(-3)=1 and y
                    ' coefficient -1+4=3, so "(+2x-3y)(1x+3y)".
                    If Int(n8) + Int(n7) > 0 Then
                        Tampon1Ok.Text = "(" & n5.ToString & "x" & n6.ToString & "y)(" & (Int(n7) + Int(n6)).ToString & "x+" & (Int(n8) + Int(n7)).ToString & "y)"
                    Else
                        Tampon1Ok.Text = "(" & n5.ToString & "x" & n6.ToString & "y)(" & (Int(n7) + Int(n6)).ToString & "x" & (Int(n8) + Int(n7)).ToString & "y)"
                    End If
                End If
                If signe(j) = "-" Then
                    ' Subtraction mirrors the addition case: coefficients n7-n6 and n8-n7, with
                    ' the same rule for writing "+".
                    If Int(n8) - Int(n7) > 0 Then
                        Tampon1Ok.Text = "(" & n5.ToString & "x" & n6.ToString & "y)(" & (Int(n7) - Int(n6)).ToString & "x+" & (Int(n8) - Int(n7)).ToString & "y)"
                    Else
                        Tampon1Ok.Text = "(" & n5.ToString & "x" & n6.ToString & "y)(" & (Int(n7) - Int(n6)).ToString & "x" & (Int(n8) - Int(n7)).ToString & "y)"
                    End If
                End If
            End If
            ' Starts a fresh round: hides the outcome images and texts and the hidden answer
            ' boxes, opens Reponse for input, and leaves both buttons disabled.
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
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        ' FIN DU NIVEAU 1
        '**************************************************************************************************************************************************************
        '**************************************************************************************************************************************************************
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            Randomize()
            signe(0) = "-"
            signe(1) = "+"
            signeb(0) = "-"
            signeb(1) = "+"
            signec(0) = "-"
            signec(1) = "+"
            signed(0) = "-"
            signed(1) = "+"
            signee(0) = "-"
            signee(1) = "+"
            lettre(0) = "P"
            lettre(1) = "Q"
            lettre(2) = "F"
            Randomize()
            nombrea = Int((20 - 0) * Rnd()) + 1
            nombreb = Int((10 - 0) * Rnd()) + 1
            nombrec = Int((10 - 0) * Rnd()) + 1
            nombred = Int((10 - 0) * Rnd()) + 1
            resultat = Int(Rnd() * 20 - 0) * 2 + 1
            resultat2 = Int((10 - 0) * Rnd()) + 1

            j = j + 1
            j = Int(Rnd() * 2 - 0)
            b = b + 1
            b = Int(Rnd() * 2 - 0)
            w = w + 1
            w = Int(Rnd() * 2 - 0)
            op = op + 1
            op = Int(Rnd() * 2 - 0)
            opb = opb + 1
            opb = Int(Rnd() * 2 - 0)
            ' t runs from 1 to 3 and picks the exercise type.
            t = Int((3 - 0) * Rnd()) + 1
            n = signe(j) & nombrea.ToString
            n2 = signeb(b) & " " & nombreb.ToString
            n3 = signec(op) & " " & nombrec.ToString
            n4 = signed(opb) & " " & nombred.ToString
            n5 = signe(j) & nombrea.ToString
            n6 = signeb(b) & nombreb.ToString
            n7 = signec(op) & nombrec.ToString
            n8 = signed(opb) & nombred.ToString
            ' Difference of squares: with "-" the answer is the conjugate product; with "+" a sum
            ' of squares is expected to be answered "impossible". Example: nombrea=4, nombreb=3,
            ' "-" gives "16a² - 9" and expects "(4a-3)(4a+3)".
            If t = 1 Then
                OperationFait.Text = (nombrea * nombrea).ToString & "a² " & signe(j).ToString & " " & (nombreb * nombreb).ToString
                If signe(j) = "-" Then
                    Tampon1Ok.Text = "(" & nombrea.ToString & "a-" & nombreb.ToString & ")(" & nombrea.ToString & "a+" & nombreb.ToString & ")"
                Else
                    Tampon1Ok.Text = "impossible"
                End If

            End If


            ' Same identity with the a coefficient fixed at 1, so only nombreb is used.
            If t = 2 Then
                OperationFait.Text = "a² " & signe(j).ToString & " " & (nombreb * nombreb).ToString
                If signe(j) = "-" Then
                    Tampon1Ok.Text = "(a-" & nombreb.ToString & ")(a+" & nombreb.ToString & ")"
                Else
                    Tampon1Ok.Text = "impossible"
                End If

            End If
            ' Perfect-square trinomial; sign j applies only to the middle term 2·nombrea·nombreb.
            ' Example: nombrea=3, nombreb=2, "-" gives "9a² - 12a + 4" and expects "(3a-2)²".
            If t = 3 Then
                OperationFait.Text = (nombrea * nombrea).ToString & "a² " & signe(j).ToString & " " & (2 * nombrea * nombreb).ToString & "a + " & (nombreb * nombreb).ToString
                If signe(j) = "-" Then
                    Tampon1Ok.Text = "(" & nombrea.ToString & "a-" & nombreb.ToString & ")²"
                Else
                    Tampon1Ok.Text = "(" & nombrea.ToString & "a+" & nombreb.ToString & ")²"
                End If

            End If
            ' Same reset as level 0, but also shows both buttons and clears Reponse2 and
            ' Reponse2Ok.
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
