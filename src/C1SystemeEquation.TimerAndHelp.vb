' Runs a countdown on the equation-solving form and, when it reaches zero, locks the answer boxes,
' shows the worked solution of the system a x + b y + c = 0, a1 x + b1 y + c1 = 0 and marks the
' typed answers right or wrong. TypeTriangle picks which method is shown: index 1 for
' determinants, 2 for substitution, 3 for combination. The coefficients and x, y, d, dx and dy are
' class fields; the tick handler reads them and, for substitution and combination, overwrites x
' and y. A help button explains how to type infinity and the no-solution answer.
Partial Public Class C1SystemeEquation
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each tick takes one from the number shown in Chrono; the text is converted to a number and
    ''' back implicitly. Everything after the decrement runs only on the tick that reaches zero.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Retrait du compteur 
        Chrono.Text -= 1

        ' Si Temps écoulé
        If Chrono.Text = 0 Then

            ' Arrêt du Chrono
            Timer1.Stop()

            ' On timeout the answer is first treated as missed; the check further down replaces
            ' this state with either the found or the missed display.
            ImageRater.Visible = True
            TempsFini.Visible = True

            ImageTrouver.Visible = False
            TexteTrouver.Visible = False

            ' Désactivation de la réponse 1 ou 2
            Reponse.Enabled = False
            Reponse2.Enabled = False

            Image1.Visible = True

            'Correction des valeur des réponse 1 ou 2
            ReponseOk.Text = Tampon1Ok.Text
            ' These expected values are shown by default; the Ordre check below may replace
            ' ReponseOk with the solution set.
            Reponse2Ok.Text = Tampon2Ok.Text

            ' Each method branch hides one of Masque1 to Masque3 and shows the other two. Other
            ' indexes run none of the three branches.
            If TypeTriangle.SelectedIndex = 1 Then

                Masque1.Visible = False
                Masque2.Visible = True
                Masque3.Visible = True

                ' With a=1, b=1, c=-3, a1=1, b1=-1, c1=-1: d = 1*(-1) - 1*1 = -2, dx = (-3)(-1) -
                ' (-1)(1) = 4, dy = 1*(-1) - 1*(-3) = 2.
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c

                Determinant.Text = "D = " & a & " x " & b1 & " - " & a1 & " x " & b
                Determinant2.Text = "   = " & (a * b1 - a1 * b)

                DeterminantX.Text = "Dx = " & c & " x " & b1 & " - " & c1 & " x " & b
                DeterminantX2.Text = "     = " & (c * b1 - c1 * b)

                DeterminantY.Text = "Dy = " & a & " x " & c1 & " - " & a1 & " x " & c
                DeterminantY2.Text = "     = " & (a * c1 - a1 * c)

                solutionx.Text = "x = Dx/D"
                solutionx2.Text = "   = " & dx & " / " & d
                ' x and y are shown as the fields already hold them; this branch does not assign
                ' them.
                solutionx3.Text = "   = " & x
                solutiony.Text = "y = Dy/D"
                solutiony2.Text = "   = " & dy & " / " & d
                solutiony3.Text = "   = " & y

                ' The solution set is written into ReponseOk only when Ordre shows 0.
                If Ordre.Text = 0 Then

                    ' The no-solution test comes first; proportional equations have dx = dy = 0,
                    ' so they always fall through to the next branch.
                    If d = 0 And (dx <> 0 Or dy <> 0) Then

                        ReponseOk.Text = "pas de solution"

                    ElseIf d = 0 Then

                        ReponseOk.Text = "S = ]-oo ; +oo["
                    Else
                        ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"

                    End If
                End If
            End If

            If TypeTriangle.SelectedIndex = 2 Then
                Masque1.Visible = True
                Masque2.Visible = False
                Masque3.Visible = True

                Subtitu1.Text = "x = -(" & b & "y + " & c & ") / " & a
                Subtitu2.Text = -a1 & "(" & b & "y + " & c & ") / " & a & " + " & b1 & "y + " & c1 & " = 0"
                Subtitu3.Text = "y = (" & c & " x " & a1 & " - " & a & " x " & c1 & ") / (- " & b & " x " & a1 & " + " & a & " x " & b1 & ") "
                ' y = (c*a1 - a*c1) / (-b*a1 + a*b1), rounded to 2 decimals; with the example
                ' coefficients y = (-3 + 1) / (-1 - 1) = 1.
                Subtitu4.Text = "y = " & Math.Round(((((c * a1) - (a * c1)) / ((-b * a1) + (a * b1)))), 2)
                y = Math.Round(((((c * a1) - (a * c1)) / ((-b * a1) + (a * b1)))), 2)
                Subtitu5.Text = "x = -(" & b & "y + " & c & ") / " & a
                Subtitu6.Text = "x = " & Math.Round(((-((b * y) + c) / a)), 2)
                ' x is derived from the already rounded y: x = -(1*1 - 3) / 1 = 2.
                x = Math.Round(((-((b * y) + c) / a)), 2)

                If Ordre.Text = 0 Then

                    If d = 0 And (dx <> 0 Or dy <> 0) Then

                        ReponseOk.Text = "pas de solution"

                    ElseIf d = 0 Then

                        ReponseOk.Text = "S = ]-oo ; +oo["
                    Else
                        ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                    End If

                End If

            End If

            If TypeTriangle.SelectedIndex = 3 Then
                Masque1.Visible = True
                Masque2.Visible = True
                Masque3.Visible = False

                Coefy.Text = -a1
                Coefy2.Text = a
                Lineairey.Text = a & "x + " & b & "y + " & c & " = 0"
                Lineairey2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
                ' The first equation is multiplied by -a1 and the second by a, so adding them
                ' cancels x and leaves soluy1; with the example coefficients -2y = -2, so y = 1.
                Lineairey3.Text = (-a1 * a) & "x - " & (a1 * b) & "y - " & (a1 * c) & " = 0"
                Lineairey4.Text = (a * a1) & "x + " & (a * b1) & "y + " & (a * c1) & " = 0"
                soluy1.Text = (-a1 * b) + (a * b1) & "y = " & -((-a1 * c) + (a * c1))
                soluy2.Text = "y = " & Math.Round(-((-a1 * c) + (a * c1)) / ((-a1 * b) + (a * b1)), 2)
                y = Math.Round(((((c * a1) - (a * c1)) / ((-b * a1) + (a * b1)))), 2)

                Coefx.Text = -b1
                Coefx2.Text = b
                Lineairex.Text = a & "x + " & b & "y + " & c & " = 0"
                Lineairex2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
                ' Same elimination for x: multiplying by -b1 and b cancels y, giving 2x = 4, so x
                ' = 2 with the example coefficients.
                Lineairex3.Text = (-b1 * a) & "x - " & (b1 * b) & "y - " & (b1 * c) & " = 0"
                Lineairex4.Text = (b * a1) & "x + " & (b * b1) & "y + " & (b * c1) & " = 0"
                solux1.Text = (-b1 * a) + (b * a1) & "x = " & -((-b1 * c) + (b * c1))
                solux2.Text = "x = " & Math.Round(-((-b1 * c) + (b * c1)) / ((-b1 * a) + (b * a1)), 2)
                x = Math.Round(-((-b1 * c) + (b * c1)) / ((-b1 * a) + (b * a1)), 2)

                If Ordre.Text = 0 Then

                    If d = 0 And (dx <> 0 Or dy <> 0) Then

                        ReponseOk.Text = "pas de solution"

                    ElseIf d = 0 Then

                        ReponseOk.Text = "S = ]-oo ; +oo["
                    Else
                        ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                    End If

                End If

            End If


            ' Calcule
            If ((Reponse.Text = Tampon1Ok.Text) And (Reponse2.Text = Tampon2Ok.Text)) Then

                ' Arrêt du Chrono
                Timer1.Stop()

                ImageTrouver.Visible = True
                TexteTrouver.Visible = True

                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False


                ' Désactivation de la réponse 1 ou 2
                Reponse.Enabled = False
                Reponse2.Enabled = False

                ' Visible réponse 1 ou 2 
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False

                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False

            End If

            ' This condition is the exact negation of the previous one, so exactly one of the two
            ' result displays is applied.
            If ((Reponse.Text <> Tampon1Ok.Text) Or (Reponse2.Text <> Tampon2Ok.Text)) Then

                ' Arrêt du Chrono
                Timer1.Stop()


                ImageRater.Visible = True
                TexteRater.Visible = True

                ImageTrouver.Visible = False
                TexteTrouver.Visible = False

                TempsFini.Visible = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False

                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False


                ' Désactivation de la réponse 1 ou 2
                Reponse.Enabled = False
                Reponse2.Enabled = False

            End If

        End If

    End Sub

    Private Sub BtnAide_Click(sender As Object, e As EventArgs) Handles BtnAide.Click
        ' The two messages appear one after the other; infinity is typed as two lowercase o
        ' letters, and a system without solution expects "pas de solution" in both answer boxes.
        MsgBox("Pour écrire l'infini, utilisez deux oo minuscules")
        MsgBox("Quand les système n'a pas de solution, x1 = x2 = pas de solution")
    End Sub

End Class
