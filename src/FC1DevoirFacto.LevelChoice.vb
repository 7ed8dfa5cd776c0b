' Builds a random factoring exercise each time a level is picked in NiveauFait. Level 0 asks
' either for a common numeric factor or for a common bracket in a sum of two products. Level 1
' asks for a remarkable identity: a difference of squares or a perfect square. Each branch writes
' the problem to OperationFait and the expected factored form, as text, to Tampon1Ok. It then
' starts Timer1, loads Chrono from ListView4 and resets the answer and feedback controls.
Partial Public Class FC1DevoirFacto
    Inherits System.Windows.Forms.Form

    Dim y, x As Integer

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Every local starts at zero on each call, and the sign tables below are filled relying on
    ''' that.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NiveauFait.SelectedIndexChanged
        Dim CAA, CAB, CAC, CAD, CAE, cacalcul1, CF, CG As String
        Dim SA, SB, SC, SD, CBI, CDiv, SE As Integer
        Dim T2, T3, T4, T5, TA, TB As Integer
        Dim STA(2), STB(2), STC(2), STD(2), STE(2) As String
        Dim OperTb(3) As String

        If NiveauFait.SelectedIndex = 0 Then
            Timer1.Start()
            chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Initialisation des variables aléatoires
            Randomize()
            ' SA, SB, SC, SD and SE are still 0 here, so each sign table holds "-" at index 0 and
            ' "+" at index 1. A later random index of 0 or 1 then picks a sign.
            STA(SA + 0) = "-"
            STA(SA + 1) = "+"
            STB(SB + 0) = "-"
            STB(SB + 1) = "+"
            STC(SD + 0) = "-"
            STC(SD + 1) = "+"
            STD(SC + 0) = "-"
            STD(SC + 1) = "+"
            STE(SE + 0) = "-"
            STE(SE + 1) = "+"

            OperTb(CDiv + 0) = "P"
            OperTb(CDiv + 1) = "Q"
            OperTb(CDiv + 2) = "F"

            Randomize()
            ' T2 falls in 1..20, while T3, T4 and T5 fall in 1..10.
            T2 = Int((20 * Rnd()) + 0) + 1
            T3 = Int((10 * Rnd()) + 0) + 1
            T4 = Int((10 * Rnd()) + 0) + 1
            T5 = Int((10 * Rnd()) + 0) + 1

            ' TA is odd, from 1 to 39. So TA+2 and TA+3 are consecutive integers with no common
            ' factor, which makes T2 the greatest common factor of the two level-0 coefficients.
            TA = Int((20 * Rnd()) + 0) * 2 + 1
            TB = Int((10 * Rnd()) + 0) + 1


            SA = SA + 1
            ' Each of these indexes ends as 0 or 1, choosing "-" or "+" from its table.
            SA = Int((2 * Rnd()) + 0)
            SB = SB + 1
            SB = Int((2 * Rnd()) + 0)
            SC = SC + 1
            SC = Int((2 * Rnd()) + 0)
            SD = SD + 1
            SD = Int((2 * Rnd()) + 0)
            CBI = CBI + 1
            CBI = Int((2 * Rnd()) + 0)
            CDiv = CDiv + 1
            CDiv = Int((3 * Rnd()) + 0)
            CAA = STA(SA) & T2.ToString
            CAB = STB(SB) & " " & T3.ToString
            CAC = STC(SD) & " " & T4.ToString
            CAD = STD(CBI) & " " & T5.ToString

            ' Coefficients are kept as signed strings such as "-7" or "+3". They can be pasted
            ' into the expression as they are and turned back into numbers with Int.
            CAE = STA(SA) & T2.ToString
            cacalcul1 = STB(SB) & T3.ToString
            CF = STC(SD) & T4.ToString
            CG = STD(CBI) & T5.ToString

            ' STD(SC) chooses between the two kinds of level-0 exercise.
            If STD(SC) = "+" Then
                ' For example, T2=4, TA=5 with signs "+" then "-" shows "+28a - 32b", and the
                ' expected answer is "4(7a-8b)".
                OperationFait.Text = STA(SA) & (T2 * (TA + 2)).ToString & "a " & STA(SD) & " " & (T2 * (TA + 3)).ToString & "b"
                ' The four sign pairs are split so that the first sign goes before T2 and the
                ' second goes between the terms inside the bracket.
                If STA(SA) = "+" And STA(SD) = "+" Then
                    Tampon1Ok.Text = T2.ToString & "(" & (TA + 2).ToString & "a+" & (TA + 3).ToString & "b)"
                End If
                If STA(SA) = "-" And STA(SD) = "-" Then
                    Tampon1Ok.Text = "-" & T2.ToString & "(" & (TA + 2).ToString & "a+" & (TA + 3).ToString & "b)"
                End If
                If STA(SA) = "+" And STA(SD) = "-" Then
                    Tampon1Ok.Text = T2.ToString & "(" & (TA + 2).ToString & "a-" & (TA + 3).ToString & "b)"
                End If
                If STA(SA) = "-" And STA(SD) = "+" Then
                    Tampon1Ok.Text = "-" & T2.ToString & "(" & (TA + 2).ToString & "a-" & (TA + 3).ToString & "b)"
                End If
            End If
            ' The operator between the two products is STA(SA), which is the same sign CAE
            ' carries. The shared bracket (CAE x cacalcul1 y) is the common factor to pull out.
            If STD(SC) = "-" Then
                OperationFait.Text = "(" & CAE.ToString & "x " & cacalcul1.ToString & "y)(" & CF.ToString & "x " & CG.ToString & "y) " & STA(SA).ToString & " (" & CAE.ToString & "x " & cacalcul1.ToString & "y)(" & cacalcul1.ToString & "x " & CF.ToString & "y)"
                If STA(SA) = "+" Then
                    ' Adding gives a second bracket of (CF+cacalcul1)x + (CG+CF)y. A positive y
                    ' coefficient needs an explicit "+", because ToString omits it; zero or
                    ' negative values print as they stand. For example, CAE=+2, cacalcul1=-3,
                    ' CF=+4, CG=-5 gives "(+2x-3y)(1x-1y)".
                    If (Int(CG) + Int(CF)) > 0 Then
                        Tampon1Ok.Text = "(" & CAE.ToString & "x" & cacalcul1.ToString & "y)(" & (Int(CF) + (Int(cacalcul1))).ToString & "x+" & (Int(CG) + (Int(CF))).ToString & "y)"
                    End If
                    If (Int(CG) + Int(CF)) <= 0 Then
                        Tampon1Ok.Text = "(" & CAE.ToString & "x" & cacalcul1.ToString & "y)(" & (Int(CF) + (Int(cacalcul1))).ToString & "x" & (Int(CG) + (Int(CF))).ToString & "y)"
                    End If
                End If
                If STA(SA) = "-" Then
                    ' Subtracting gives (CF-cacalcul1)x + (CG-CF)y. For example, CAE=-2,
                    ' cacalcul1=+3, CF=+4, CG=+5 gives "(-2x+3y)(1x+1y)".
                    If (Int(CG) - Int(CF)) > 0 Then
                        Tampon1Ok.Text = "(" & CAE.ToString & "x" & cacalcul1.ToString & "y)(" & (Int(CF) - (Int(cacalcul1))).ToString & "x+" & (Int(CG) - (Int(CF))).ToString & "y)"
                    Else
                        Tampon1Ok.Text = "(" & CAE.ToString & "x" & cacalcul1.ToString & "y)(" & (Int(CF) - (Int(cacalcul1))).ToString & "x" & (Int(CG) - (Int(CF))).ToString & "y)"
                    End If
                End If
            End If
            ' Hides the feedback from the previous round and the answer boxes, and enables typing
            ' in Reponse. It disables both buttons and the level list.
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


            ' Clears the previous round's answer and input.
            ReponseOk.Text = ""
            Reponse.Text = ""
        End If
        If NiveauFait.SelectedIndex = 1 Then
            Timer1.Start()
            chrono.Text = ListView4.Items(0).SubItems(2).Text
            'Initialisation des variables aléatoires
            Randomize()
            STA(SA + 0) = "-"
            STA(SA + 1) = "+"
            STB(SB + 0) = "-"
            STB(SB + 1) = "+"
            STC(SD + 0) = "-"
            STC(SD + 1) = "+"
            STD(SC + 0) = "-"
            STD(SC + 1) = "+"
            STE(SE + 0) = "-"
            STE(SE + 1) = "+"

            OperTb(CDiv + 0) = "P"
            OperTb(CDiv + 1) = "Q"
            OperTb(CDiv + 2) = "F"

            Randomize()
            T2 = Int((20 * Rnd()) + 0) + 1
            T3 = Int((10 * Rnd()) + 0) + 1
            T4 = Int((10 * Rnd()) + 0) + 1
            T5 = Int((10 * Rnd()) + 0) + 1

            TA = Int((20 * Rnd()) + 0) * 2 + 1
            TB = Int((10 * Rnd()) + 0) + 1

            SA = SA + 1
            SA = Int((2 * Rnd()) + 0)
            SB = SB + 1
            SB = Int((2 * Rnd()) + 0)
            SC = SC + 1
            SC = Int((2 * Rnd()) + 0)
            SD = SD + 1
            SD = Int((2 * Rnd()) + 0)
            CBI = CBI + 1
            CBI = Int((2 * Rnd()) + 0)
            ' Unlike level 0, CDiv here falls in 1..3 and picks one of three identities.
            CDiv = Int((3 * Rnd()) + 0) + 1
            CAA = STA(SA) & T2.ToString
            CAB = STB(SB) & " " & T3.ToString
            CAC = STC(SD) & " " & T4.ToString
            CAD = STD(CBI) & " " & T5.ToString

            CAE = STA(SA) & T2.ToString
            cacalcul1 = STB(SB) & T3.ToString
            CF = STC(SD) & T4.ToString
            CG = STD(CBI) & T5.ToString
            If CDiv = 1 Then
                ' For example, T2=3, T3=4 with "-" shows "9a² - 16" and expects "(3a-4)(3a+4)".
                OperationFait.Text = (T2 * T2).ToString & "a² " & STA(SA).ToString & " " & (T3 * T3).ToString
                If STA(SA) = "-" Then
                    Tampon1Ok.Text = "(" & T2.ToString & "a-" & T3.ToString & ")(" & T2.ToString & "a+" & T3.ToString & ")"
                Else
                    ' A sum of squares has no real factorisation, so the expected answer is the
                    ' word "impossible".
                    Tampon1Ok.Text = "impossible"
                End If
            End If
            If CDiv = 2 Then
                ' Same identity with a leading coefficient of 1. For example, T3=5 with "-" shows
                ' "a² - 25" and expects "(a-5)(a+5)".
                OperationFait.Text = "a² " & STA(SA).ToString & " " & (T3 * T3).ToString
                If STA(SA) = "-" Then
                    Tampon1Ok.Text = "(a-" & T3.ToString & ")(a+" & T3.ToString & ")"
                Else
                    Tampon1Ok.Text = "impossible"
                End If
            End If
            If CDiv = 3 Then
                ' For example, T2=2, T3=5 with "-" shows "4a² - 20a + 25" and expects "(2a-5)²".
                ' The middle term 2·T2·T3 is what makes the trinomial a perfect square.
                OperationFait.Text = (T2 * T2).ToString & "a² " & STA(SA).ToString & " " & (2 * T2 * T3).ToString & "a + " & (T3 * T3).ToString
                If STA(SA) = "-" Then
                    Tampon1Ok.Text = "(" & T2.ToString & "a-" & T3.ToString & ")²"
                Else
                    Tampon1Ok.Text = "(" & T2.ToString & "a+" & T3.ToString & ")²"
                End If
            End If


            ' Unlike level 0, this branch leaves Nombre2 and the Tampon boxes untouched and makes
            ' both buttons visible again.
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

            ' Also clears the second answer pair, Reponse2 and Reponse2Ok.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""
        End If

    End Sub

End Class
