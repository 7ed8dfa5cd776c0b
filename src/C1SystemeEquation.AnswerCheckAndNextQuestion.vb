' Runs one round of a timed drill on solving a two-equation linear system by determinants,
' substitution or linear combination, with the method chosen by TypeTriangle.SelectedIndex 1, 2 or
' 3. BtnOperation_Click draws the coefficients, shows the equations and solves them by Cramer's
' rule. It stores the expected x and y as text in Tampon1Ok and Tampon2Ok and writes "0" into
' Ordre. BtnReponse_Click must come after it, since it reads the same shared fields (a, b, c, a1,
' b1, c1, D, Dx, Dy, x, y) to lay out the worked steps and grade the two typed answers. Both
' handlers switch what is on screen through the Visible flags of masks, images and labels.
Partial Public Class C1SystemeEquation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the worked solution for the current problem, then grades the student's two answers. It
    ''' relies on the fields and expected-answer texts set by BtnOperation_Click.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Image1.Visible = True
        ' The expected answers are copied first. For a generated problem, ReponseOk is overwritten
        ' further down by the full solution set, while Reponse2Ok keeps the raw y answer.
        ReponseOk.Text = Tampon1Ok.Text
        Reponse2Ok.Text = Tampon2Ok.Text

        ' Each method panel is uncovered by hiding its own mask: Masque1 for determinants, Masque2
        ' for substitution, Masque3 for linear combination.
        If TypeTriangle.SelectedIndex = 1 Then '------------------------------SOLUTION PAR DETERMINANT'------------------------------

            'calculer le déterminant D du système
            'calculer le déterminant Dx du système
            'calculer le déterminant Dy du système

            Masque1.Visible = False
            Masque2.Visible = True
            Masque3.Visible = True

            ' These are recomputed from the shared coefficients, so they equal the values used
            ' when the problem was drawn. With a=2, b=1, c=3, a1=1, b1=1, c1=2 this gives D=1,
            ' Dx=1 and Dy=1.
            D = (a * b1) - (a1 * b)
            Dx = (c * b1) - (c1 * b)
            Dy = (a * c1) - (a1 * c)
            Determinant.Text = "D = " & a & " x " & b1 & " - " & a1 & " x " & b
            Determinant2.Text = "   = " & (a * b1) - (a1 * b)
            DeterminantX.Text = "Dx = " & c & " x " & b1 & " - " & c1 & " x " & b
            DeterminantX2.Text = "     = " & (c * b1) - (c1 * b)
            DeterminantY.Text = "Dy = " & a & " x " & c1 & " - " & a1 & " x " & c
            DeterminantY2.Text = "     = " & (a * c1) - (a1 * c)

            'Donne les solutions de de système par la méthode des déterminants
            'et vérification des solutions

            solutionx.Text = "x = Dx/D"
            solutionx2.Text = "   = " & Dx & " / " & D
            ' x and y are not recomputed here; they are the rounded values stored by
            ' BtnOperation_Click.
            solutionx3.Text = "   = " & x
            solutiony.Text = "y = Dy/D"
            solutiony2.Text = "   = " & Dy & " / " & D
            solutiony3.Text = "   = " & y

            ' Ordre holds "0" only after a problem has been generated, so the solution set is
            ' written only in that case.
            If Ordre.Text = 0 Then
                ' D=0 means the equations have proportional x and y coefficients. If either Dx or
                ' Dy is nonzero, the lines are parallel and have no common point.
                If D = 0 And (Dx <> 0 Or Dy <> 0) Then
                    ReponseOk.Text = "pas de solution"
                ElseIf D = 0 Then
                    ' D, Dx and Dy are all zero, so the equations are proportional and every point
                    ' of the shared line solves them.
                    ReponseOk.Text = "S = ]-oo ; +oo["
                Else
                    ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                End If
            End If


        End If

        If TypeTriangle.SelectedIndex = 2 Then '------------------------------SOLUTION PAR SUBTITUTION'------------------------------

            'x en fonction de y grâce à L1 
            'et remplacer x dans L2 par L1
            'résoudre L2 pour obtenir la valeur de y et x 

            Masque1.Visible = True
            Masque2.Visible = False
            Masque3.Visible = True

            Subtitu1.Text = "x = -(" & b & "y + " & c & ") / " & a

            Subtitu2.Text = -a1 & "(" & b & "y + " & c & ") / " & a & " + " & b1 & "y + " & c1 & " = 0"

            ' Solving that equation gives y = (a1 c - a c1) / (a b1 - a1 b), which equals -Dy/D.
            Subtitu3.Text = "y = (" & c & " x " & a1 & " - " & a & " x " & c1 & ") / (- " & b & " x " & a1 & " + " & a & " x " & b1 & ") "

            'y
            Subtitu4.Text = "y = " & Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)
            ' This overwrites the shared y with the substitution result, which has the same value
            ' as -Dy/D rounded to two places.
            y = Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)


            'x
            Subtitu5.Text = "x = -(" & b & "y + " & c & ") / " & a
            Subtitu6.Text = "x = " & Math.Round(-((b * y) + c) / a, 2)
            ' x is derived from the already rounded y rather than from Dx.
            x = Math.Round(-((b * y) + c) / a, 2)

            ' D, Dx and Dy are recomputed only to choose which solution-set text appears below.
            D = (a * b1) - (a1 * b)
            Dx = (c * b1) - (c1 * b)
            Dy = (a * c1) - (a1 * c)

            If Ordre.Text = 0 Then
                If D = 0 And (Dx <> 0 Or Dy <> 0) Then
                    ReponseOk.Text = "pas de solution"
                ElseIf D = 0 Then
                    ReponseOk.Text = "S = ]-oo ; +oo["
                Else
                    ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                End If
            End If


        End If

        If TypeTriangle.SelectedIndex = 3 Then '------------------------------SOLUTION PAR COMBINAISON LINEAIRE'------------------------------

            'y = y
            'add L1 * au L2


            Masque1.Visible = True
            Masque2.Visible = True
            Masque3.Visible = False

            Coefy.Text = -a1
            Coefy2.Text = a
            Lineairey.Text = a & "x + " & b & "y + " & c & " = 0"
            Lineairey2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
            Lineairey3.Text = (-a1 * a) & "x - " & a1 * b & "y - " & a1 * c & " = 0"
            Lineairey4.Text = (a * a1) & "x + " & a * b1 & "y + " & a * c1 & " = 0"

            ' The sum of the scaled lines is (a b1 - a1 b) y + (a c1 - a1 c) = 0. With the example
            ' coefficients this shows "1y = -1", so y = -1.
            soluy1.Text = (-a1 * b + a * b1) & "y = " & -(-a1 * c + a * c1)
            soluy2.Text = "y = " & Math.Round(-(-a1 * c + a * c1) / (-a1 * b + a * b1), 2)
            y = Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)

            Coefx.Text = -b1
            Coefx2.Text = b
            Lineairex.Text = a & "x + " & b & "y + " & c & " = 0"
            Lineairex2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
            Lineairex3.Text = (-b1 * a) & "x - " & b1 * b & "y - " & b1 * c & " = 0"
            Lineairex4.Text = (b * a1) & "x + " & b * b1 & "y + " & b * c1 & " = 0"


            ' The sum is (a1 b - a b1) x + (b c1 - b1 c) = 0, which is -D x - Dx = 0. So x =
            ' -Dx/D, the same value stored when the problem was drawn.
            solux1.Text = (-b1 * a + b * a1) & "x = " & -(-b1 * c + b * c1)
            solux2.Text = "x = " & Math.Round(-(-b1 * c + b * c1) / (-b1 * a + b * a1), 2)
            x = Math.Round(-(-b1 * c + b * c1) / (-b1 * a + b * a1), 2)

            D = (a * b1) - (a1 * b)
            Dx = (c * b1) - (c1 * b)
            Dy = (a * c1) - (a1 * c)

            If Ordre.Text = 0 Then
                If D = 0 And (Dx <> 0 Or Dy <> 0) Then
                    ReponseOk.Text = "pas de solution"
                ElseIf D = 0 Then
                    ReponseOk.Text = "S = ]-oo ; +oo["
                Else
                    ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                End If
            End If
        End If

        ' The comparison is an exact text match against the stored answers. A rounded decimal must
        ' therefore be typed exactly as it was converted to text, and the infinite case requires
        ' "-oo" and "+oo".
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

        ' This condition is the exact negation of the one above, so exactly one of the two outcome
        ' displays runs. Both stop Timer1 and lock the inputs.
        If Not (Reponse.Text = Tampon1Ok.Text) Or Not (Reponse2.Text = Tampon2Ok.Text) Then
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


    End Sub

    ''' <summary>
    ''' Starts a new problem. It resets the display, sets Chrono to "180", starts Timer1 and, for
    ''' method index 1 to 3, draws new coefficients and stores the expected answers.
    ''' </summary>
    Private Sub BtnOperation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOperation.Click
        Masque1.Visible = True
        Masque2.Visible = True
        Masque3.Visible = True
        Image1.Visible = False
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        RaterSurface.Visible = False
        RaterPerimetre.Visible = False
        Tampon1Ok.Visible = False
        Tampon2Ok.Visible = False
        masquer1.Visible = True
        Masquer2.Visible = True
        Masquer3.Visible = False

        Timer1.Start()
        Chrono.Text = "180"
        BtnOperation.Visible = True
        BtnReponse.Visible = True
        Reponse.Enabled = True
        Reponse2.Enabled = True
        TempsFini.Visible = False
        ReponseOk.Text = ""
        Reponse2Ok.Text = ""
        Reponse.Text = ""
        Reponse2.Text = ""
        Demonstration.Visible = False

        ' If SelectedIndex is not 1, 2 or 3, no block runs. The fields and the Tampon texts then
        ' keep the previous problem's values.
        If TypeTriangle.SelectedIndex = 1 Then '------------------------------SOLUTION PAR DETERMINANT'------------------------------

            Randomize()
            ' Rnd is always below 1, so Nombre1 is always 0 and the block below always runs for
            ' this method.
            Dim Nombre1 As Integer = Int(1 * (Rnd + 0))
            Dim Nombre2 As Integer = Int(10 * (Rnd + 0)) + 2
            i = Int(10 * (Rnd + 0)) + 2

            If Nombre1 = 0 And (TypeTriangle.SelectedIndex = 1) Then
                ' Each coefficient is a whole number from 1 to 10. This means a is never zero, but
                ' D can still be zero, as with a=2, b=4, a1=1, b1=2.
                a = Int(10 * (Rnd + 0)) + 1
                b = Int(10 * (Rnd + 0)) + 1
                c = Int(10 * (Rnd + 0)) + 1
                a1 = Int(10 * (Rnd + 0)) + 1
                b1 = Int(10 * (Rnd + 0)) + 1
                c1 = Int(10 * (Rnd + 0)) + 1

                ' In this mode the constant stands on the right side, so Cramer's rule gives x =
                ' Dx/D directly.
                S1.Text = a & "x + " & b & "y = " & c
                S2.Text = a1 & "x + " & b1 & "y = " & c1

                D = (a * b1) - (a1 * b)
                Dx = (c * b1) - (c1 * b)
                Dy = (a * c1) - (a1 * c)
                ' The division happens before the D=0 check. The three-way test below then
                ' replaces the numeric results with text whenever D is zero.
                x = Math.Round(Dx / D, 2)
                y = Math.Round(Dy / D, 2)

                Enoncer.Text = "Résoudre le système par déterminant"

                If D = 0 And (Dx <> 0 Or Dy <> 0) Then
                    ' The literal text "pas de solution" is the answer the student must type for
                    ' both fields.
                    Tampon1Ok.Text = "pas de solution"
                    Tampon2Ok.Text = "pas de solution"
                ElseIf D = 0 Then
                    ' Proportional equations have infinitely many solutions, and the student
                    ' must type "-oo" and "+oo" literally.
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = (x)
                    Tampon2Ok.Text = (y)
                End If

                ' Ordre marks that a problem has been generated; BtnReponse_Click tests this
                ' marker before writing the solution set.
                Ordre.Text = (0)
            End If
        End If

        If TypeTriangle.SelectedIndex = 2 Then '------------------------------SOLUTION PAR SUBTITUTION'------------------------------

            Randomize()
            Dim Nombre1 As Integer = Int(1 * (Rnd + 0))
            Dim Nombre2 As Integer = Int(10 * (Rnd + 0)) + 2
            i = Int(10 * (Rnd + 0)) + 2

            If Nombre1 = 0 And (TypeTriangle.SelectedIndex = 2) Then
                a = Int(10 * (Rnd + 0)) + 1
                b = Int(10 * (Rnd + 0)) + 1
                c = Int(10 * (Rnd + 0)) + 1
                a1 = Int(10 * (Rnd + 0)) + 1
                b1 = Int(10 * (Rnd + 0)) + 1
                c1 = Int(10 * (Rnd + 0)) + 1

                ' Here the constant is on the left side (a x + b y + c = 0), which flips the sign
                ' of the solution.
                S1.Text = a & "x + " & b & "y + " & c & " = 0"
                S2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"
                D = (a * b1) - (a1 * b)
                Dx = (c * b1) - (c1 * b)
                Dy = (a * c1) - (a1 * c)
                ' Because of that sign flip, x = -Dx/D. For a=2, b=1, c=3, a1=1, b1=1, c1=2 this
                ' gives x = -1 and y = -1, and 2(-1) + (-1) + 3 = 0.
                x = Math.Round(-Dx / D, 2)
                y = Math.Round(-Dy / D, 2)

                Enoncer.Text = "Résoudre le système par subtitution"

                If D = 0 And (Dx <> 0 Or Dy <> 0) Then
                    Tampon1Ok.Text = "pas de solution"
                    Tampon2Ok.Text = "pas de solution"
                ElseIf D = 0 Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = (x)
                    Tampon2Ok.Text = (y)
                End If



                Ordre.Text = (0)
            End If
        End If

        If TypeTriangle.SelectedIndex = 3 Then '------------------------------SOLUTION PAR COMBINAISON LINEAIRE'------------------------------

            Randomize()
            Dim Nombre1 As Integer = Int(1 * (Rnd + 0))
            Dim Nombre2 As Integer = Int(10 * (Rnd + 0)) + 2
            i = Int(10 * (Rnd + 0)) + 2

            If Nombre1 = 0 And (TypeTriangle.SelectedIndex = 3) Then
                a = Int(10 * (Rnd + 0)) + 1
                b = Int(10 * (Rnd + 0)) + 1
                c = Int(10 * (Rnd + 0)) + 1
                a1 = Int(10 * (Rnd + 0)) + 1
                b1 = Int(10 * (Rnd + 0)) + 1
                c1 = Int(10 * (Rnd + 0)) + 1

                ' This uses the same left-side form as substitution, so the expected answers are
                ' also -Dx/D and -Dy/D.
                S1.Text = a & "x + " & b & "y + " & c & " = 0"
                S2.Text = a1 & "x + " & b1 & "y + " & c1 & " = 0"

                D = (a * b1) - (a1 * b)
                Dx = (c * b1) - (c1 * b)
                Dy = (a * c1) - (a1 * c)
                x = Math.Round(-Dx / D, 2)
                y = Math.Round(-Dy / D, 2)

                Enoncer.Text = "Résoudre le système par combinaison linéaire"

                If D = 0 And (Dx <> 0 Or Dy <> 0) Then
                    Tampon1Ok.Text = "pas de solution"
                    Tampon2Ok.Text = "pas de solution"
                ElseIf D = 0 Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = (x)
                    Tampon2Ok.Text = (y)
                End If
                ' Ordre is set only inside the generation block, so the solution-set display stays
                ' tied to an actually drawn problem.
                Ordre.Text = (0)
            End If
        End If

    End Sub

End Class
