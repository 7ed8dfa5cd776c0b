''' <summary>
''' Generates random quadratic equations and polynomials, and solves them and one the user types in,
''' showing the working on the form. Each random draw picks magnitudes m, n, o and sign indices i,
''' y, z, then builds the signed coefficient strings a, b, c. The equation buttons read the copies
''' in aEquation, bEquation and cEquation, and arithmetic converts these strings to Double. The
''' canonical-form button reads a, b, c, m, n, o and the sign indices from whichever draw ran last.
''' For the typed equation, the order is Valider, then CalculerDiscriminant2, then
''' CalculerSolution2, because the last reads the discriminant stored by the second.
''' </summary>
Public Class C2_Psd
    ''' <summary>
    ''' Magnitude of the x² coefficient, from 1 to 100, so the random a is never 0; n and o run from
    ''' 0 to 99 and carry no sign of their own.
    ''' </summary>
    Dim m As Double
    Dim n As Double
    Dim o As Double
    Dim d As Double
    ''' <summary>
    ''' discriminant0 is written only by CalculerDiscriminant2 and read by CalculerSolution2, so it
    ''' keeps the last computed value until that button is clicked again.
    ''' </summary>
    Dim discriminant2, discriminant0 As Double
    Dim signe1(2), signe2(2), signe3(2) As String
    ''' <summary>
    ''' a holds only digits when its sign is "+", but b and c always start with their sign, so they
    ''' can follow a space directly, as in "3x² -5x +7".
    ''' </summary>
    Dim a, b, c As String
    ''' <summary>
    ''' Copied at each equation draw (load and GenererEquation); genererPolynome leaves them alone,
    ''' so the discriminant and solution buttons keep working on the equation shown.
    ''' </summary>
    Dim aEquation, bEquation, cEquation As String
    Dim i, y, z As Integer
    Dim nombreA() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
    Dim nombreB() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
    Dim nombreC() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}


    Private Sub C2_Psd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Discriminant.Visible = False
        observation.Visible = False
        racine.Visible = False
        EnsembleSolution.Visible = False

        Cacher1.Visible = True

        Cacher2.Visible = True
        cacher3.Visible = True
        Observation2.Visible = False
        Discri0.Visible = False
        EnsembleSolution2.Visible = False
        Equation2.Visible = False


        ' On load i, y and z are still 0, so index 0 of each sign table holds "-" and index 1
        ' holds "+". Nothing writes these tables again, and every draw reads them.
        signe1(i + 0) = "-"
        signe1(i + 1) = "+"

        signe2(y + 0) = "-"
        signe2(y + 1) = "+"

        signe3(z + 0) = "-"
        signe3(z + 1) = "+"

        Randomize()

        ' Rnd is in [0, 1), so Int(100 * Rnd()) gives 0 to 99; the +1 puts m in 1 to 100.
        m = Int((100 * Rnd()) + 0) + 1
        n = Int((100 * Rnd()) + 0)
        o = Int((100 * Rnd()) + 0)

        i = i + 1
        ' Int(2 * Rnd()) gives 0 or 1, which picks "-" or "+" from the sign table.
        i = Int((2 * Rnd()) + 0)

        y = y + 1
        y = Int((2 * Rnd()) + 0)

        z = z + 1
        z = Int((2 * Rnd()) + 0)

        If signe1(i) = "+" Then
            a = (m).ToString
        Else
            a = signe1(i) & (m).ToString
        End If
        b = signe2(y) & (n).ToString
        c = signe3(z) & (o).ToString

        ' At load the equation and the polynomial show the same draw.
        equation.Text = a & "x²" & " " & b & "x " & c & " = 0"
        Polynome.Text = "P(x) = " & a & "x²" & " " & b & "x " & c
        aEquation = a : bEquation = b : cEquation = c
    End Sub

    ''' <summary>
    ''' Hides the previous results so they do not stay beside the new equation. The draw also
    ''' overwrites a, b, c, m, n, o and the sign indices that solutionCanonique reads.
    ''' </summary>
    Private Sub GenererEquation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenererEquation.Click 'TAKIANA NY EQUATION

        Discriminant.Visible = False
        observation.Visible = False
        racine.Visible = False
        EnsembleSolution.Visible = False

        Randomize()

        m = Int((100 * Rnd()) + 0) + 1
        n = Int((100 * Rnd()) + 0)
        o = Int((100 * Rnd()) + 0)

        i = i + 1
        i = Int((2 * Rnd()) + 0)

        y = y + 1
        y = Int((2 * Rnd()) + 0)

        z = z + 1
        z = Int((2 * Rnd()) + 0)

        If signe1(i) = "+" Then
            a = (m).ToString
        Else
            a = signe1(i) & (m).ToString
        End If
        b = signe2(y) & (n).ToString
        c = signe3(z) & (o).ToString

        equation.Text = a & "x²" & " " & b & "x " & c & " = 0"
        aEquation = a : bEquation = b : cEquation = c

    End Sub

    Private Sub CalculDiscriminant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculDiscriminant.Click

        ' The signed strings convert to Double here, so "+5" reads as 5. Example: a "1", b "-5", c
        ' "+6" gives 25 - 24 = 1, which is two distinct solutions.
        d = bEquation * bEquation - (4 * aEquation * cEquation)
        Discriminant.Visible = True
        observation.Visible = True

        Discriminant.Text = "∆ = " & d.ToString
        If d < 0 Then
            observation.Text = "Cette équation n'a pas de solution"

        ElseIf d = 0 Then
            observation.Text = "Cette équation admet une solution double"

        Else
            observation.Text = "Cette équation admet deux solutions distinctes"
        End If
    End Sub

    Private Sub CalculSolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculSolution.Click

        d = bEquation * bEquation - (4 * aEquation * cEquation)

        Dim x1, x2, X1arrondie, X2arrondie As Double
        ' When d < 0, Math.Sqrt returns NaN, so both roots are NaN and neither branch below nor
        ' either comparison is true; the labels keep their old text.
        x1 = ((-bEquation) - Math.Sqrt(d)) / (2 * aEquation)
        x2 = ((-bEquation) + Math.Sqrt(d)) / (2 * aEquation)

        X1arrondie = Math.Round(x1, 3)
        X2arrondie = Math.Round(x2, 3)

        ' With d = 0 both roots are equal, so neither comparison below is true and the
        ' single-value set written here stays.
        If d = 0 Then
            racine.Visible = True
            EnsembleSolution.Visible = True
            racine.Text = (-bEquation) / (2 * aEquation)
            EnsembleSolution.Text = "S = {" & X1arrondie.ToString & "}"

        ElseIf d > 0 Then
            racine.Visible = True
            EnsembleSolution.Visible = True
            racine.Text = "X1 = " & X1arrondie.ToString & "  et   X2 =" & X2arrondie.ToString
        End If
        ' The roots are sorted before display because a negative a makes x1 the larger. Example: a
        ' "-1", b "+5", c "-6" gives d = 1, x1 = 3, x2 = 2, shown as S = {2 ; 3}.
        If X1arrondie < X2arrondie Then
            EnsembleSolution.Text = "S = {" & X1arrondie.ToString & " ; " & X2arrondie.ToString & "}"
        ElseIf X2arrondie < X1arrondie Then
            EnsembleSolution.Text = "S = {" & X2arrondie.ToString & " ; " & X1arrondie.ToString & "}"
        End If

    End Sub

    ''' <summary>
    ''' Draws a new polynomial only and shows Cacher1 again, so the canonical-form working stays
    ''' covered until solutionCanonique hides it.
    ''' </summary>
    Private Sub genererPolynome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles genererPolynome.Click

        Cacher1.Visible = True

        Randomize()

        m = Int((100 * Rnd()) + 0) + 1
        n = Int((100 * Rnd()) + 0)
        o = Int((100 * Rnd()) + 0)

        i = i + 1
        i = Int((2 * Rnd()) + 0)

        y = y + 1
        y = Int((2 * Rnd()) + 0)

        z = z + 1
        z = Int((2 * Rnd()) + 0)

        If signe1(i) = "+" Then
            a = (m).ToString
        Else
            a = signe1(i) & (m).ToString
        End If
        b = signe2(y) & (n).ToString
        c = signe3(z) & (o).ToString


        Polynome.Text = "P(x) = " & a & "x² " & b & "x " & c

    End Sub

    Private Sub solutionCanonique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles solutionCanonique.Click
        Cacher1.Visible = False
        ' n and o are shown without sign; S1, S2 and S3 below supply their signs relative to a.
        NbrA1.Text = a
        NbrB1.Text = n.ToString
        NbrC.Text = o.ToString
        ' The text of m converts back to a number for the product, so m = 3 shows 6; NbrA4 below
        ' is 4·m the same way.
        Nbr2A1.Text = (m.ToString) * 2
        NbrA3.Text = m.ToString
        NbrA2.Text = NbrA1.Text
        NbrB2.Text = NbrB1.Text
        Nbr2A2.Text = Nbr2A1.Text
        NbrA4.Text = 4 * (m.ToString)

        discriminant2 = b * b - (4 * a * c)
        discri.Text = Math.Abs(discriminant2)

        ' S4 carries the sign of -Δ/(4a), since |Δ| and 4·m are shown unsigned. Example: a "2", b
        ' "+3", c "-5" gives Δ = 49 > 0 with a positive, so S4 is "-". For Δ = 0 no branch runs
        ' and S4 keeps its old text.
        If discriminant2 > 0 And signe1(i) = "+" Then
            S4.Text = "-"
        ElseIf discriminant2 > 0 And signe1(i) = "-" Then
            S4.Text = "+"
        ElseIf discriminant2 < 0 And signe1(i) = "-" Then
            S4.Text = "-"
        ElseIf discriminant2 < 0 And signe1(i) = "+" Then
            S4.Text = "+"
        End If

        ' S1 and S3 show the sign of b/a and S2 the sign of c/a. For example, a "-4" with b "+7"
        ' gives "-".
        If signe1(i) = signe2(y) Then
            S1.Text = "+"
        Else : S1.Text = "-"
        End If

        If signe1(i) = signe2(y) Then
            S3.Text = "+"
        Else : S3.Text = "-"
        End If

        If signe1(i) = signe3(z) Then
            S2.Text = "+"
        Else : S2.Text = "-"
        End If


    End Sub

    Private Sub ValiderEquation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValiderEquation.Click
        Observation2.Visible = False
        Discri0.Visible = False

        Cacher2.Visible = True
        cacher3.Visible = True
        EnsembleSolution2.Visible = False
        Equation2.Visible = True

        ' Text that is exactly "0" is stopped here. Val returns 0 for empty or non-numeric text,
        ' and the Val check further down stops those.
        If NbreA.Text = "0" Then
            MsgBox("a doit être différent de 0")


        ElseIf Val(NbreB.Text) > 0 And Val(NbreC.Text) < 0 Then
            Equation2.Text = NbreA.Text & "x²  + " & NbreB.Text & "x " & NbreC.Text & " = 0"
        ElseIf Val(NbreC.Text) > 0 And Val(NbreB.Text) < 0 Then
            Equation2.Text = NbreA.Text & "x² " & NbreB.Text & "x  + " & NbreC.Text & " = 0"

        ElseIf Val(NbreA.Text) = 0 Then
            MsgBox("a doit être différent de 0")

        ElseIf Val(NbreB.Text) = 0 And Val(NbreC.Text) = 0 Then
            Equation2.Text = NbreA.Text & "x² = 0"
        ElseIf Val(NbreB.Text) > 0 And Val(NbreC.Text) = 0 Then
            Equation2.Text = NbreA.Text & "x²  + " & NbreB.Text & "x  = 0"
        ElseIf Val(NbreC.Text) > 0 And Val(NbreB.Text) = 0 Then
            Equation2.Text = NbreA.Text & "x²  + " & NbreC.Text & " = 0"


        ElseIf Val(NbreB.Text) < 0 And Val(NbreC.Text) = 0 Then
            Equation2.Text = NbreA.Text & "x² " & NbreB.Text & "x  = 0"
        ElseIf Val(NbreC.Text) < 0 And Val(NbreB.Text) = 0 Then
            Equation2.Text = NbreA.Text & "x² " & NbreC.Text & " = 0"

        ElseIf NbreB.Text > 0 And NbreC.Text > 0 Then
            Equation2.Text = NbreA.Text & "x²  + " & NbreB.Text & "x  + " & NbreC.Text & " = 0"
        Else : Equation2.Text = NbreA.Text & "x² " & NbreB.Text & "x " & NbreC.Text & " = 0"

        End If

    End Sub

    Private Sub CalculerDiscriminant2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculerDiscriminant2.Click

        Observation2.Visible = True
        Discri0.Visible = True

        ' When b and c are both zero, Δ is set to 0 directly, the same value the formula would
        ' give.
        If Val(NbreB.Text) = 0 And Val(NbreC.Text) = 0 Then
            discriminant0 = 0
        Else : discriminant0 = ((Val(NbreB.Text)) * (Val(NbreB.Text)) - (4 * (Val(NbreA.Text)) * (Val(NbreC.Text)))).ToString
        End If
        Discri0.Text = "∆ = " & discriminant0.ToString
        If discriminant0 < 0 Then
            Observation2.Text = "Cette équation n'a pas de solution"
        ElseIf discriminant0 = 0 Then
            Observation2.Text = "Cette équation admet une solution double"
        Else : Observation2.Text = "Cette équation admet deux solutions distinctes"
        End If
    End Sub

    Private Sub CalculerSolution2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculerSolution2.Click
        ' CalculerDiscriminant2 must be clicked first, because this reads discriminant0. When Δ <
        ' 0 no branch runs and the result labels stay hidden or unchanged.
        If Val(NbreB.Text) = 0 And Val(NbreC.Text) = 0 And discriminant0 = 0 Then
            ' With b = c = 0 the only root is 0; the denominator 2·a comes from converting the
            ' text, so a "3" shows 6.
            xDouble.Text = "X1 = X2 = " : X1Numerateur.Text = "0" : X1Denominateur.Text = 2 * (NbreA.Text) : X1Valeur.Text = " = 0"
            Cacher2.Visible = False

            EnsembleSolution2.Visible = True
            Dim nombre As Double = 0

            EnsembleSolution2.Text = "S = {" & nombre.ToString & "}"

        ElseIf discriminant0 = 0 Then
            ' Example: a 1, b 2, c 1 gives Δ = 0 and -2/2 = -1, so S = {-1}.
            xDouble.Text = "X1 = X2 = " : X1Numerateur.Text = -NbreB.Text : X1Denominateur.Text = 2 * (NbreA.Text) : X1Valeur.Text = " = " & (Math.Round(-(NbreB.Text) / (2 * (NbreA.Text)), 3)).ToString
            Cacher2.Visible = False

            EnsembleSolution2.Visible = True
            Dim nombre As Double = Math.Round(-(NbreB.Text) / (2 * (NbreA.Text)), 3)
            EnsembleSolution2.Text = "S = {" & nombre.ToString & "}"

        ElseIf discriminant0 > 0 Then
            ' Example: a 1, b -3, c 2 gives Δ = 1, X1 = (3 - √ 1)/2 = 1 and X2 = (3 + √ 1)/2 = 2.
            ' Only this branch hides cacher3, which reveals the second root.
            xDouble.Text = "X1 = " : X1Numerateur.Text = (-(NbreB.Text)).ToString & " - √ " & discriminant0.ToString : X1Denominateur.Text = 2 * (NbreA.Text) : X1Valeur.Text = " = " & Math.Round((-(NbreB.Text) - Math.Sqrt(discriminant0)) / (2 * (NbreA.Text)), 3).ToString
            X2Numerateur.Text = (-(NbreB.Text)).ToString & " + √ " & discriminant0.ToString : X2Denominateur.Text = 2 * (NbreA.Text) : X2Valeur.Text = " = " & Math.Round((-(NbreB.Text) + Math.Sqrt(discriminant0)) / (2 * (NbreA.Text)), 3).ToString
            cacher3.Visible = False
            Cacher2.Visible = False
            EnsembleSolution2.Visible = True
            Dim nombre1, nombre2 As Double
            nombre1 = Math.Round((-(NbreB.Text) - Math.Sqrt(discriminant0)) / (2 * (NbreA.Text)), 3)
            nombre2 = Math.Round((-(NbreB.Text) + Math.Sqrt(discriminant0)) / (2 * (NbreA.Text)), 3)
            ' The roots are sorted because a negative a gives nombre1 > nombre2. If they are
            ' equal, neither branch runs and EnsembleSolution2 keeps its old text.
            If nombre1 < nombre2 Then
                EnsembleSolution2.Text = "S = {" & nombre1.ToString & " ; " & nombre2.ToString & "}"
            ElseIf nombre2 < nombre1 Then
                EnsembleSolution2.Text = "S = {" & nombre2.ToString & " ; " & nombre1.ToString & "}"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Each of these four handlers only hides its own cover (Cacher4 to Cacher7); nothing in this
    ''' class shows those covers again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cacher4.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Cacher5.Visible = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Cacher6.Visible = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Cacher7.Visible = False
    End Sub

End Class
