Partial Public Class FC1SystemeEquation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick lowers Chrono by one by converting its text to a number and back, so Chrono must
    ''' hold digits; after a new system sets it to 180, the reveal below runs on the 180th tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Chrono.Text = Chrono.Text - 1
        If Chrono.Text = 0 Then
            Timer1.Stop()
            ImageRater.Visible = True
            TempsFini.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Image1.Visible = True

            ReponseOk.Text = Tampon1Ok.Text
            Reponse2Ok.Text = Tampon2Ok.Text

            ' Only the chosen method's mask is hidden, so only its worked steps appear; index 0
            ' matches no branch and shows no steps.
            If TypeTriangle.SelectedIndex = 1 Then
                Masque1.Visible = False
                Masque2.Visible = True
                Masque3.Visible = True

                ' Only this branch recomputes d, dx and dy; branches 2 and 3 use the values left
                ' when the system was drawn, which come from the same formulas.
                d = a * b1 - a1 * b
                dx = c * b1 - c1 * b
                dy = a * c1 - a1 * c

                Determinant.Text = "D = " & a & " x " & b1 & " - " & a1 & " x " & b
                ' Concatenation binds after arithmetic, so the whole difference is computed before
                ' it is appended; with a=2, b1=1, a1=1 and b=3 this shows "   = -1".
                Determinant2.Text = "   = " & a * b1 - a1 * b

                DeterminantX.Text = "Dx = " & c & " x " & b1 & " - " & c1 & " x " & b
                DeterminantX2.Text = "     = " & c * b1 - c1 * b

                DeterminantY.Text = "Dy = " & a & " x " & c1 & " - " & a1 & " x " & c
                DeterminantY2.Text = "     = " & a * c1 - a1 * c

                solutionx.Text = "x = Dx/D"
                solutionx2.Text = "   = " & dx & " / " & d
                ' x and y are the values stored when the system was drawn, already rounded to two
                ' decimals.
                solutionx3.Text = "   = " & x

                solutiony.Text = "y = Dy/D"
                solutiony2.Text = "   = " & dy & " / " & d
                solutiony3.Text = "   = " & y

                ' Ordre is set to 0 each time a system is drawn. The tests run in this order
                ' because proportional equations give d = 0 with dx = dy = 0 and must reach the
                ' infinite-solution text.
                If Ordre.Text = 0 Then
                    If d = 0 And (dx <> 0 Or dy <> 0) Then
                        ReponseOk.Text = "no solution"
                    Else
                        If d = 0 Then
                            ReponseOk.Text = "S = ]-oo ; +oo["
                        Else
                            ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                        End If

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
                Subtitu4.Text = "y = " & Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)
                ' The denominator -b*a1 + a*b1 equals d. When it is zero, Double division gives
                ' Infinity or NaN rather than an error, and the d tests below keep those values
                ' out of the solution set.
                y = Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)

                Subtitu5.Text = "x = -(" & b & "y + " & c & ") / " & a
                Subtitu6.Text = "x = " & Math.Round(-(b * y + c) / a, 2)
                ' The rounded y is put back into the first equation. For x + 2y + 3 = 0 with y =
                ' -1, this gives -(2 x -1 + 3) / 1 = -1.
                x = Math.Round(-(b * y + c) / a, 2)

                If Ordre.Text = 0 Then
                    If d = 0 And (dx <> 0 Or dy <> 0) Then
                        ReponseOk.Text = "no solution"
                    Else
                        If d = 0 Then
                            ReponseOk.Text = "S = ]-oo ; +oo["
                        Else
                            ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                        End If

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

                ' Every coefficient is at least 1, so a1*b and a1*c are positive and their minus
                ' signs are written as text.
                Lineairey3.Text = -a1 * a & "x - " & a1 * b & "y - " & a1 * c & " = 0"
                Lineairey4.Text = a * a1 & "x + " & a * b1 & "y + " & a * c1 & " = 0"

                ' Multiplying by -a1 and a cancels x. For x + 2y + 3 = 0 and 2x + y + 3 = 0 this
                ' reads -3y = 3, so y = -1.
                soluy1.Text = -a1 * b + a * b1 & "y = " & -(-a1 * c + a * c1)

                soluy2.Text = "y = " & Math.Round(-(-a1 * c + a * c1) / (-a1 * b + a * b1), 2)
                y = Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)

                Coefx.Text = -b1
                Coefx2.Text = b

                Lineairex.Text = a & "x + " & b & "y + " & c & " = 0"
                Lineairex2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"

                Lineairex3.Text = -b1 * a & "x - " & b1 * b & "y - " & b1 * c & " = 0"
                Lineairex4.Text = b * a1 & "x + " & b * b1 & "y + " & b * c1 & " = 0"
                ' The multipliers -b1 and b cancel y; the same system gives 3x = -3, so x = -1.
                solux1.Text = -b1 * a + b * a1 & "x = " & -(-b1 * c + b * c1)

                solux2.Text = "x = " & Math.Round(-(-b1 * c + b * c1) / (-b1 * a + b * a1), 2)
                x = Math.Round(-(-b1 * c + b * c1) / (-b1 * a + b * a1), 2)

                If Ordre.Text = 0 Then
                    If d = 0 And (dx <> 0 Or dy <> 0) Then
                        ReponseOk.Text = "no solution"
                    Else
                        If d = 0 Then
                            ReponseOk.Text = "S = ]-oo ; +oo["
                        Else
                            ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                        End If

                    End If
                End If
            End If

            ' Both checks compare plain text, so a typed answer must match the stored text
            ' exactly. That includes the decimal separator the Double was written with and the
            ' -oo, +oo or no solution wording.
            If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then

                Timer1.Stop()
                ImageTrouver.Visible = True
                TexteTrouver.Visible = True
                ImageRater.Visible = False
                TexteRater.Visible = False
                TempsFini.Visible = False
                Reponse.Enabled = False
                Reponse2.Enabled = False
                Tampon1Ok.Visible = False
                Tampon2Ok.Visible = False
                masquer1.Visible = False
                Masquer2.Visible = False
                Masquer3.Visible = False

            End If
            ' This test is the negation of the one above, so exactly one of the two runs. Both
            ' hide TempsFini again, leaving only the found or missed message.
            If Reponse.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Then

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
                Reponse.Enabled = False
                Reponse2.Enabled = False
            End If

        End If

    End Sub
    ''' <summary>
    ''' The hints describe the expected typing: -oo and +oo for the infinite case and no solution in
    ''' both boxes, matching the texts stored in Tampon1Ok and Tampon2Ok.
    ''' </summary>
    Private Sub BtnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAide.Click
        MsgBox("To write the infinite, uses two oo")
        MsgBox("When the system does not have a solution, x1 = x2 = no solution")
    End Sub

End Class
