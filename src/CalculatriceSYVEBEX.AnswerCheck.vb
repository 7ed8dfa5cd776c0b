Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' "Réponse": computes the value chosen in ValeurACalculer for the topic chosen in Choix, from
    ''' the inputs that BtnValider stored (a, b, c, d; bc, ac, ab, ad; mn, bn, ba, bm; F1 to F4; the
    ''' six coefficients of the system), and shows it in Reponse.
    ''' </summary>
    Private Sub BtnReponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReponse.Click
        ' Choisir maps index 1 to its first value and returns 0 for index 0 or -1.
        Dim v As Integer = ValeurACalculer.SelectedIndex
        ' Every circle, cylinder, cone and sphere result uses this value, so for a = 2 case 18's
        ' second choice gives 3.14 × 4 = 12.56.
        Dim pi As Double = 3.14
        Select Case Choix.SelectedIndex
            Case 1 ' Système ax + by + c = 0, a1x + b1y + c1 = 0 (Cramer)
                ' d takes the determinant here, replacing the d stored as an input. For x + y - 3
                ' = 0 and x - y - 1 = 0 it is 1·(-1) - 1·1 = -2.
                d = a * b1 - a1 * b
                If d = 0 Then
                    Reponse.Text = "Pas de solution unique"
                Else
                    ' These are Cramer's numerators for ax + by = -c. In the example above dx = -4
                    ' and dy = -2, which gives x = 2 and y = 1.
                    dx = b * c1 - c * b1 : dy = a1 * c - a * c1
                    x = dx / d : y = dy / d
                    Reponse.Text = "x = " & Arrondi(x) & " ; y = " & Arrondi(y)
                End If
            Case 2 ' Pythagore : triangle ABC rectangle en A, hauteur AD
                ' The right angle is at A, so BC is the hypotenuse: cos B = AB/BC, sin B = AC/BC
                ' and tan B = AC/AB.
                cosb = ab / bc : cosc = ac / bc : sinb = ac / bc : sinc = ab / bc : tanb = ac / ab : tanc = ab / ac
                ' Choices 1 to 3 find a side by Pythagoras, 4 gives the height AD = AB·AC/BC, and
                ' 5 to 10 give the ratios above. AB = 3 and AC = 4 give BC = 5 and AD = 2.4.
                Reponse.Text = Arrondi(Choisir(v, Math.Sqrt(ab * ab + ac * ac), Math.Sqrt(bc * bc - ab * ab), Math.Sqrt(bc * bc - ac * ac), ab * ac / bc, cosb, cosc, sinb, sinc, tanb, tanc))
            Case 3 ' Thalès : M sur [BA], N sur [BC], (MN) // (AC)
                ' Each pair of choices finds one length from BM/BA = BN/BC = MN/AC, in the order
                ' AC, MN, BC, BN, BA, BM. BM = 2, BA = 6 and MN = 3 give AC = 9 for choice 2.
                Reponse.Text = Arrondi(Choisir(v, mn * bc / bn, mn * ba / bm, ac * bn / bc, ac * bm / ba, bn * ac / mn, bn * ba / bm, bc * mn / ac, bc * bm / ba, bm * ac / mn, bm * bc / bn, ba * mn / ac, ba * bn / bc))
            Case 4 : Reponse.Text = Arrondi(a + b)
            Case 5 : Reponse.Text = Arrondi(a - b)
            Case 6 : Reponse.Text = Arrondi(a * b)
            Case 7
                If v = 1 Then
                    Reponse.Text = Math.Round(a / b, 3)
                Else
                    ' Int rounds down, so 17 and 5 give 3 and 2, while -7 and 2 give -4 and 1.
                    quotient = Int(a / b) : reste = a - quotient * b
                    Reponse.Text = "Quotient = " & quotient & " ; Reste = " & reste
                End If
            Case 8 : Reponse.Text = Arrondi(Choisir(v, a + b, a - b, a * b, a / b))
            Case 9
                If v = 1 Then
                    ' Int rounds down, so a = -2.75 splits into -3 and 0.25.
                    Reponse.Text = "Partie entière = " & Int(a) & " ; Partie décimale = " & Arrondi(a - Int(a))
                Else
                    Reponse.Text = a & If(a > b, " > ", If(a < b, " < ", " = ")) & b
                End If
            Case 10 ' Equations
                ' The forms are 1: ax = b; 2 and 6: ax + b = 0; 3: ax + b = c; 4: ax + b = cx + d;
                ' 5: (ax + b)(cx + d) = 0. Any other choice leaves Reponse unchanged.
                Select Case v
                    Case 1 : Reponse.Text = "x = " & Arrondi(b / a)
                    Case 2, 6 : Reponse.Text = "x = " & Arrondi(-b / a)
                    Case 3 : Reponse.Text = "x = " & Arrondi((c - b) / a)
                    Case 4 : Reponse.Text = "x = " & Arrondi((d - b) / (a - c))
                    Case 5 : Reponse.Text = "x = " & Arrondi(-b / a) & " ou x = " & Arrondi(-d / c)
                End Select
            Case 11 ' Inéquations : x, ax, ax + b, ax + b et cx + d comparés
                Dim signes() As String = {"<", "≤", ">", "≥"}
                ' Indices 0 to 3 hold <, ≤, >, ≥, so each block of four choices runs through them
                ' in that order.
                Dim s As String = signes((v - 1) Mod 4)
                ' From choice 13 the order is >, ≥, <, ≤: 13 gives index 2 + 0, and 16 gives 0 +
                ' 1.
                If v >= 13 Then s = signes(If(v <= 14, 2, 0) + (v - 1) Mod 2)
                Dim coef As Double = 1, borne As Double = a
                ' In a one-line If, both statements after Then depend on the test. Choices 5 to 8
                ' solve ax ? b, 9 to 12 solve ax + b ? c, and 13 onward solve (a - c)x ? d - b.
                If v >= 5 And v <= 8 Then coef = a : borne = b
                If v >= 9 And v <= 12 Then coef = a : borne = c - b
                If v >= 13 Then coef = a - c : borne = d - b
                ' Dividing by a negative coefficient reverses the inequality, and Xor 2 swaps <
                ' with > and ≤ with ≥. For -2x < 6 (v = 5) this gives x > -3.
                If coef < 0 Then s = signes(Array.IndexOf(signes, s) Xor 2)
                Reponse.Text = "x " & s & " " & Arrondi(borne / coef)
            Case 12 ' Fractions F1/F2 et F3/F4
                Select Case v
                    Case 1 : Reponse.Text = EnFraction(F1, F2)
                    ' F2·F4 is the common denominator, so 1/2 and 1/3 become 3/6 and 2/6.
                    Case 2 : Reponse.Text = (F1 * F4) & "/" & (F2 * F4) & " et " & (F3 * F2) & "/" & (F2 * F4)
                    Case 3 : Reponse.Text = F1 & "/" & F2 & If(F1 * F4 > F3 * F2, " > ", If(F1 * F4 < F3 * F2, " < ", " = ")) & F3 & "/" & F4
                    Case 4 : Reponse.Text = EnFraction(F1 * F4 + F3 * F2, F2 * F4)
                    Case 5 : Reponse.Text = EnFraction(F1 * F4 - F3 * F2, F2 * F4)
                    Case 6 : Reponse.Text = EnFraction(F1 * F3, F2 * F4)
                    Case 7 : Reponse.Text = EnFraction(F1 * F4, F2 * F3)
                End Select
            Case 13 ' Racines carrées a√b et c√d
                Select Case v
                    Case 1 : Reponse.Text = Arrondi(Math.Sqrt(a))
                    ' The squares a²b and c²d are compared, so 2√3 against 3√2 compares 12 with
                    ' 18.
                    Case 2 : Reponse.Text = a & "√" & b & If(a * a * b > c * c * d, " > ", If(a * a * b < c * c * d, " < ", " = ")) & c & "√" & d
                    Case 3, 4
                        Dim signe As Double = If(v = 3, 1, -1)
                        ' When the radicands match, the coefficients combine, so 2√3 + 5√3 gives
                        ' 7√3. Otherwise the decimal value is shown.
                        Reponse.Text = If(b = d, Arrondi(a + signe * c) & "√" & b, Arrondi(a * Math.Sqrt(b) + signe * c * Math.Sqrt(d)))
                    Case 5 : Reponse.Text = Arrondi(a * c) & "√" & Arrondi(b * d)
                    Case 6 : Reponse.Text = Arrondi(a / c) & "√" & Arrondi(b / d)
                    Case 7 : Reponse.Text = a & "√" & b & " - " & c & "√" & d
                    ' a√b / (c√d) is rewritten as (a/(cd))√(bd) by multiplying through by √d.
                    Case 8 : Reponse.Text = Arrondi(a / (c * d)) & "√" & Arrondi(b * d)
                    Case 9 : Reponse.Text = "(x - √" & a & ")(x + √" & a & ")"
                End Select
            Case 14 ' Puissances
                Reponse.Text = Arrondi(Choisir(v, a ^ b, a ^ b + c ^ d, a ^ b - c ^ d, a ^ (b + c), a ^ (b - c)))
            Case 15 : Reponse.Text = Arrondi(Choisir(v, 4 * a, a * a, a / 4))
            Case 16 : Reponse.Text = Arrondi(Choisir(v, a + b + c, a * b / 2, a - b - c, 2 * a / b, 2 * a / b))
            Case 17 : Reponse.Text = Arrondi(Choisir(v, 2 * (a + b), a * b, a / 2 - b, a / b, a / 2 - b, a / b))
            Case 18 : Reponse.Text = Arrondi(Choisir(v, pi * a, pi * a * a, 2 * a, a / pi, a / 2, Math.Sqrt(a / pi)))
            Case 19 : Reponse.Text = Arrondi(Choisir(v, a + b + c + d, (a + b) * c / 2, 2 * a / (b + c), 2 * a / c - b, 2 * a / c - b))
            Case 20 : Reponse.Text = Arrondi(Choisir(v, 4 * a, a * b / 2, a / 4, 2 * a / b, 2 * a / b))
            Case 21 : Reponse.Text = Arrondi(Choisir(v, a * b * c, a / (b * c), b / (a * c), c / (a * b)))
            Case 22 : Reponse.Text = Arrondi(Choisir(v, a ^ 3, a ^ (1 / 3)))
            Case 23 : Reponse.Text = Arrondi(Choisir(v, pi * a * a * b, a / (pi * b * b), Math.Sqrt(a / (pi * b))))
            Case 24 : Reponse.Text = Arrondi(Choisir(v, a * b, a / b, a / b))
            Case 25 : Reponse.Text = Arrondi(Choisir(v, pi * a * a * b / 3, 3 * a / (pi * b * b), Math.Sqrt(3 * a / (pi * b))))
            Case 26 : Reponse.Text = Arrondi(Choisir(v, a * b / 3, 3 * a / b, 3 * a / b))
            Case 27 : Reponse.Text = Arrondi(Choisir(v, 4 / 3 * pi * a ^ 3, (3 * a / (4 * pi)) ^ (1 / 3)))
        End Select
    End Sub

    ''' <summary>The value of the n-th choice (1 for the first); 0 when nothing is chosen.</summary>
    Private Function Choisir(ByVal n As Integer, ByVal ParamArray valeurs() As Double) As Double
        ' The caller has computed every listed formula before this call. A Double division by zero
        ' in an unchosen one gives Infinity or NaN, not an error.
        If n < 1 Or n > valeurs.Length Then Return 0
        Return valeurs(n - 1)
    End Function

    Private Function Arrondi(ByVal valeur As Double) As String
        ' Math.Round rounds halves to even, so 2.125 gives 2.12, and ToString uses the current
        ' culture's decimal separator.
        Return Math.Round(valeur, 2).ToString()
    End Function

    ''' <summary>The fraction n/d reduced by their PGCD.</summary>
    Private Function EnFraction(ByVal n As Double, ByVal d As Double) As String
        ' Euclid's algorithm runs on absolute values. For 6 and -4 the pairs go (6, 4), (4, 2),
        ' (2, 0), which leaves 2.
        PGCD1 = Math.Abs(n) : PGCD2 = Math.Abs(d)
        Do While PGCD2 <> 0
            reste = PGCD1 Mod PGCD2 : PGCD1 = PGCD2 : PGCD2 = reste
        Loop
        ' When both parts are zero, PGCD1 stays 0, so 1 is used as the divisor.
        PGCD = If(PGCD1 = 0, 1, PGCD1)
        ' A negative divisor moves the sign to the numerator, so 6/-4 becomes -3/2.
        If d < 0 Then PGCD = -PGCD
        ' A reduced denominator of 1 is dropped, so 6/3 shows as 2.
        Return (n / PGCD) & If(d / PGCD = 1, "", "/" & (d / PGCD))
    End Function

End Class
