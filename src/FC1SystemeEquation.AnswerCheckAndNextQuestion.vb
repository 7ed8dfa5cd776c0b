' Runs a timed drill on 2x2 linear systems. BtnOperation_Click draws coefficients from 1 to 10
' into the shared fields a, b, c, a1, b1, c1, solves by Cramer's rule and keeps the expected x and
' y as text in the hidden Tampon1Ok and Tampon2Ok. BtnReponse_Click then shows worked steps and
' grades the typed answers against those texts. TypeTriangle.SelectedIndex picks the method in
' both handlers: 1 determinants, 2 substitution, 3 linear combination. BtnOperation_Click must run
' first, since it fills the coefficients and sets Ordre.Text to 0, which the answer handler needs
' before it writes the solution set.
Partial Public Class FC1SystemeEquation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the worked solution for the current method, then grades by comparing Reponse and
    ''' Reponse2 with the texts stored by BtnOperation_Click. The worked steps change only the
    ''' displays, x and y, never Tampon1Ok or Tampon2Ok, so they do not affect the verdict.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        Image1.Visible = True
        ' ReponseOk starts as the stored expected x text and is replaced below by a full solution
        ' set when Ordre.Text is 0.
        ReponseOk.Text = Tampon1Ok.Text
        Reponse2Ok.Text = Tampon2Ok.Text

        'REPONSE VERIFICATION DETERMINANT
        If TypeTriangle.SelectedIndex = 1 Then
            ' Each method hides one of the three Masque controls and shows the other two; in
            ' determinant mode Masque1 is the one hidden.
            Masque1.Visible = False
            Masque2.Visible = True
            Masque3.Visible = True
            ' In this mode the system reads ax + by = c, so Cramer's rule gives x = Dx/D and y =
            ' Dy/D. Example: a=2, b=1, c=5, a1=1, b1=3, c1=5 give D=5, Dx=10, Dy=5, so x=2 and
            ' y=1.
            d = ((a * b1) - (a1 * b))
            dx = ((c * b1) - (c1 * b))
            dy = ((a * c1) - (a1 * c))
            Determinant.Text = "D = " & a & " x " & b1 & " - " & a1 & " x " & b
            Determinant2.Text = "   = " & ((a * b1) - (a1 * b))
            DeterminantX.Text = "Dx = " & c & " x " & b1 & " - " & c1 & " x " & b
            DeterminantX2.Text = "     = " & ((c * b1) - (c1 * b))
            DeterminantY.Text = "Dy = " & a & " x " & c1 & " - " & a1 & " x " & c
            DeterminantY2.Text = "     = " & ((a * c1) - (a1 * c))

            solutionx.Text = "x = Dx" & "/" & "D"
            solutionx2.Text = "   = " & (dx) & " / " & (d)
            ' x and y are not recomputed here; they are the rounded values left by
            ' BtnOperation_Click.
            solutionx3.Text = "   = " & (x)
            solutiony.Text = "y = Dy" & "/" & "D"
            solutiony2.Text = "   = " & (dy) & " / " & (d)
            solutiony3.Text = "   = " & (y)

            'PAS DE SOLUTION  x = dx/0
            If Ordre.Text = 0 Then
                ' D = 0 with a nonzero Dx or Dy means parallel lines with no common point. D = 0
                ' with both zero means proportional equations, shown as the whole real line.
                ' Otherwise the unique pair is shown.
                If (d = 0) And (dx <> 0 Or dy <> 0) Then
                    ReponseOk.Text = "no solution"
                ElseIf (d = 0) Then
                    ReponseOk.Text = "S = ]-oo ; +oo["
                Else
                    ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                End If
            End If
        End If


        'REPONSE VERIFICATION SUBSTITUTION
        If TypeTriangle.SelectedIndex = 2 Then
            Masque1.Visible = True
            Masque2.Visible = False
            Masque3.Visible = True

            'DEVELOPPEMENT
            Subtitu1.Text = "x = -(" & b & "y + " & c & ") / " & a
            ' Substitution solves the first equation for x and puts it into the second; clearing
            ' the fraction gives y = (c·a1 - a·c1)/(a·b1 - b·a1), which equals -Dy/D.
            Subtitu2.Text = "" & -a1 & "(" & b & "y + " & c & ") / " & a & " + " & b1 & "y + " & c1 & " = 0"
            Subtitu3.Text = "y = (" & c & " x " & a1 & " - " & a & " x " & c1 & ") / (- " & b & " x " & a1 & " + " & a & " x " & b1 & ") "
            Subtitu4.Text = "y = " & Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)
            ' y is rounded to two places first, and x is then back-substituted from that rounded y
            ' through x = -(by + c)/a. Example: a=1, b=2, c=3, a1=2, b1=1, c1=3 give y = 3/-3 = -1
            ' and x = -(2·-1 + 3)/1 = -1.
            y = Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)
            Subtitu5.Text = "x = -(" & b & "y + " & c & ") / " & a
            Subtitu6.Text = "x = " & Math.Round(-(b * y + c) / a, 2)
            x = Math.Round(-(b * y + c) / a, 2)

            'REPONSE SOUS FORME DE DETERMINANT
            d = ((a * b1) - (a1 * b))
            ' D, Dx and Dy are recomputed only to classify the system below; x and y keep the
            ' substitution values.
            dx = ((c * b1) - (c1 * b))
            dy = ((a * c1) - (a1 * c))

            'PAS DE SOLUTION  x = dx/0
            If Ordre.Text = 0 Then
                If (d = 0) And (dx <> 0 Or dy <> 0) Then
                    ReponseOk.Text = "no solution"
                ElseIf (d = 0) Then
                    ReponseOk.Text = "S = ]-oo ; +oo["
                Else
                    ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                End If
            End If
        End If


        'REPONSE VERIFICATION COMBINAISON LINEAIRE
        If TypeTriangle.SelectedIndex = 3 Then
            Masque1.Visible = True
            Masque2.Visible = True
            Masque3.Visible = False
            ' Elimination of x multiplies the first equation by -a1 and the second by a, so adding
            ' them leaves (a·b1 - a1·b)y = -(a·c1 - a1·c). With a=1, b=2, c=3, a1=2, b1=1, c1=3
            ' that is -3y = 3, so y = -1.
            Coefy.Text = -a1
            Coefy2.Text = a
            Lineairey.Text = "" & a & "x + " & b & "y + " & c & " = 0"
            Lineairey2.Text = "" & a1 & "x + " & b1 & "y + " & c1 & " = 0"
            ' All coefficients are from 1 to 10, so the products after multiplying by -a1 are
            ' positive and the minus signs are written as literal text.
            Lineairey3.Text = "" & (-a1 * a) & "x - " & a1 * b & "y - " & a1 * c & " = 0"
            Lineairey4.Text = "" & a * a1 & "x + " & a * b1 & "y + " & a * c1 & " = 0"
            soluy1.Text = "" & (-a1 * b + a * b1) & "y = " & (-(-a1 * c + a * c1))
            soluy2.Text = "y = " & (Math.Round(-(-a1 * c + a * c1) / (-a1 * b + a * b1), 2))
            ' The stored y uses the substitution formula, which is algebraically the same quotient
            ' as the one displayed on soluy2.
            y = Math.Round((c * a1 - a * c1) / (-b * a1 + a * b1), 2)

            ' Elimination of y multiplies the first equation by -b1 and the second by b, leaving
            ' (a1·b - a·b1)x = -(b·c1 - b1·c), which reduces to x = -Dx/D.
            Coefx.Text = -b1
            Coefx2.Text = b
            Lineairex.Text = "" & a & "x + " & b & "y + " & c & " = 0"
            Lineairex2.Text = "" & a1 & "x + " & b1 & "y + " & c1 & " = 0"
            Lineairex3.Text = "" & -b1 * a & "x - " & b1 * b & "y - " & b1 * c & " = 0"
            Lineairex4.Text = "" & b * a1 & "x + " & b * b1 & "y + " & b * c1 & " = 0"
            solux1.Text = "" & (-b1 * a + b * a1) & "x = " & (-(-b1 * c + b * c1))
            solux2.Text = "x = " & (Math.Round(-(-b1 * c + b * c1) / (-b1 * a + b * a1), 2))
            x = Math.Round(-(-b1 * c + b * c1) / (-b1 * a + b * a1), 2)

            'REPONSE SOUS FORME DE DETERMINANT
            d = ((a * b1) - (a1 * b))
            dx = ((c * b1) - (c1 * b))
            dy = ((a * c1) - (a1 * c))

            'PAS DE SOLUTION  x = dx/0
            If Ordre.Text = 0 Then
                If (d = 0) And (dx <> 0 Or dy <> 0) Then
                    ReponseOk.Text = "no solution"
                ElseIf (d = 0) Then
                    ReponseOk.Text = "S = ]-oo ; +oo["
                Else
                    ReponseOk.Text = "S = { " & x & "  ;  " & y & " }"
                End If
            End If
        End If


        'MESSAGE SI TROUVER
        If Reponse.Text = Tampon1Ok.Text And Reponse2.Text = Tampon2Ok.Text Then
            ' Grading compares raw text, so each entry must match the stored text exactly: "-oo"
            ' and "+oo" for proportional equations, or the two-decimal value as it was formatted
            ' when stored.
            Timer1.Stop()
            ImageTrouver.Visible = True
            TexteTrouver.Visible = True
            ImageRater.Visible = False
            TexteRater.Visible = False
            TempsFini.Visible = False

            'DESACTIVE LES TEXTES
            Reponse.Enabled = False
            Reponse2.Enabled = False
            Tampon1Ok.Visible = False
            Tampon2Ok.Visible = False
            masquer1.Visible = False
            Masquer2.Visible = False
            Masquer3.Visible = False
        End If

        'MESSAGE SI RATER
        If Reponse.Text <> Tampon1Ok.Text Or Reponse2.Text <> Tampon2Ok.Text Then
            ' This condition is the exact negation of the one above, so exactly one outcome block
            ' runs. Both stop Timer1 and lock the entry boxes until BtnOperation_Click starts a
            ' new question.
            Timer1.Stop()
            ImageRater.Visible = True
            TexteRater.Visible = True
            ImageTrouver.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            'DESACTIVE LES TEXTES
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
    ''' Starts a new question by resetting result displays and entry boxes, setting Chrono to 180
    ''' and starting Timer1, then generating a system for the selected method. If the index is not 1
    ''' to 3, no coefficients are drawn and the expected answers keep their previous values.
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

        'DETERMINANT

        If TypeTriangle.SelectedIndex = 1 Then
            Randomize()
            Dim xPourDeterminant As Integer
            Dim yPourDeterminant As Integer
            ' Rnd returns a value in [0, 1), so Int(1 * Rnd()) is always 0 and the branch below
            ' always runs.
            xPourDeterminant = Int((1 * Rnd()) + 0)
            yPourDeterminant = (Int(10 * Rnd()) + 2)
            i = Int(10 * Rnd()) + 2
            If xPourDeterminant = 0 And TypeTriangle.SelectedIndex = 1 Then
                ' Int(10 * Rnd()) + 1 gives an integer from 1 to 10, so every coefficient is
                ' positive and never zero.
                a = Int(10 * (Rnd())) + 1
                b = Int(10 * (Rnd())) + 1
                c = Int(10 * (Rnd())) + 1

                a1 = Int(10 * (Rnd())) + 1
                b1 = Int(10 * (Rnd())) + 1
                c1 = Int(10 * (Rnd())) + 1

                S1.Text = "" & a & "x + " & b & "y = " & c
                S2.Text = "" & a1 & "x + " & b1 & "y = " & c1
                d = ((a * b1) - (a1 * b))
                dx = ((c * b1) - (c1 * b))
                dy = ((a * c1) - (a1 * c))

                ' Here the equations are ax + by = c, so x = Dx/D with no sign change, unlike the
                ' other two modes.
                x = Math.Round(dx / d, 2)
                y = Math.Round(dy / d, 2)
                Enoncer.Text = "To solve the system by determinant"

                ' Proportional equations also give d = 0, but with dx = dy = 0 they fail this test
                ' and fall to the next branch. Example: 2x + 4y = 6 twice gives d = 2 x 4 - 2 x 4 = 0.
                If (d = 0) And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "no solution"
                    Tampon2Ok.Text = "no solution"
                ElseIf (d = 0) Then
                    ' For proportional equations the student has to type -oo in the first box and +oo
                    ' in the second.
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    ' Assigning the Double to Text formats it as a string, and that string is what
                    ' the student must reproduce exactly.
                    Tampon1Ok.Text = x
                    Tampon2Ok.Text = y
                End If
                ' Ordre.Text = 0 tells BtnReponse_Click to rewrite ReponseOk as a solution set.
                Ordre.Text = 0
            End If

        End If

        'SUBSTITUTION
        If TypeTriangle.SelectedIndex = 2 Then
            Randomize()
            Dim xPoursubtitution As Integer
            Dim ypoursubtitution As Integer
            xPoursubtitution = Int((1 * Rnd()) + 0)
            ypoursubtitution = (Int(10 * Rnd()) + 2)
            i = Int(10 * Rnd()) + 2
            If xPoursubtitution = 0 And TypeTriangle.SelectedIndex = 2 Then
                a = Int(10 * (Rnd())) + 1
                b = Int(10 * (Rnd())) + 1
                c = Int(10 * (Rnd())) + 1

                a1 = Int(10 * (Rnd())) + 1
                b1 = Int(10 * (Rnd())) + 1
                c1 = Int(10 * (Rnd())) + 1

                ' These modes use the form ax + by + c = 0, so the constants move to the right
                ' side with a minus sign and Cramer's rule becomes x = -Dx/D, y = -Dy/D.
                S1.Text = "" & a & "x + " & b & "y + " & c & " = 0"
                S2.Text = "" & a1 & "x + " & b1 & "y + " & c1 & " = 0"
                d = ((a * b1) - (a1 * b))
                dx = ((c * b1) - (c1 * b))
                dy = ((a * c1) - (a1 * c))

                ' Example: a=1, b=2, c=3, a1=2, b1=1, c1=3 give D = -3, Dx = -3, Dy = -3, so x =
                ' -1 and y = -1.
                x = Math.Round(-dx / d, 2)
                y = Math.Round(-dy / d, 2)
                Enoncer.Text = "To solve the system by subtitution"


                If (d = 0) And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "no solution"
                    Tampon2Ok.Text = "no solution"
                ElseIf (d = 0) Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = x
                    Tampon2Ok.Text = y
                End If
                Ordre.Text = 0
            End If
        End If

        'COMBINAISON LINEAIRE
        If TypeTriangle.SelectedIndex = 3 Then
            Randomize()
            Dim xPourComb As Integer
            Dim ypourComb As Integer
            xPourComb = Int((1 * Rnd()) + 0)
            ypourComb = (Int(10 * Rnd()) + 2)
            i = Int(10 * Rnd()) + 2
            If xPourComb = 0 And TypeTriangle.SelectedIndex = 3 Then
                a = Int(10 * (Rnd())) + 1
                b = Int(10 * (Rnd())) + 1
                c = Int(10 * (Rnd())) + 1
                a1 = Int(10 * (Rnd())) + 1
                b1 = Int(10 * (Rnd())) + 1
                c1 = Int(10 * (Rnd())) + 1

                S1.Text = "" & a & "x + " & b & "y + " & c & " = 0"
                S2.Text = "" & a1 & "x + " & b1 & "y + " & c1 & " = 0"
                d = ((a * b1) - (a1 * b))
                dx = ((c * b1) - (c1 * b))
                dy = ((a * c1) - (a1 * c))

                ' Same sign convention as substitution, so the expected answer agrees with the
                ' elimination steps shown later.
                x = Math.Round(-dx / d, 2)
                y = Math.Round(-dy / d, 2)
                Enoncer.Text = "To solve the system by linear combination"


                ' When D is 0 the quotients above are not stored as the answer; these branches
                ' store text instead.
                If (d = 0) And (dx <> 0 Or dy <> 0) Then
                    Tampon1Ok.Text = "no solution"
                    Tampon2Ok.Text = "no solution"
                ElseIf (d = 0) Then
                    Tampon1Ok.Text = "-oo"
                    Tampon2Ok.Text = "+oo"
                Else
                    Tampon1Ok.Text = x
                    Tampon2Ok.Text = y
                End If
                Ordre.Text = 0
            End If

        End If
    End Sub

End Class
