''' <summary>
''' This form drives both tabs. The random exercises keep their coefficients in form-level fields,
''' and the equation and polynomial generators overwrite the same fields, so the canonical-form
''' button works on whichever was generated last. The equation keeps its own copy for its
''' discriminant and solution buttons.
''' </summary>
Public Class FC2_Psd

    ' initialisation des nombres aléatoires pour les variables m; n et o
    Dim m, n, o, d As Double
    Dim discriminant2 As Double
    ''' <summary>
    ''' Set only by CalculerDiscriminant2_Click and read by CalculerSolution2_Click, so the solution
    ''' uses the value from the last click on the discriminant button.
    ''' </summary>
    Dim discriminant0 As Double

    ' detection alternative du signe afin de pouvoir juxtaposé les éuations
    ' c'est a dire lorsque le signe  vaut " - " il disparait lors de la juxtaposition;
    ' le signe est juxtaposé s'il est différent +;
    'détection du signe de la première racine; -(b-\\Delta)/2a
    'détection du signe de la deuxième racine; -(b+\\Delta)/2a
    Dim signe1(2), signe2(2), signe3(2) As String
    ''' <summary>
    ''' a, b and c hold signed coefficient text such as "-37" or "+5". The arithmetic on them relies
    ''' on Visual Basic converting numeric strings to Double at run time; for a = "2", b = "-5", c =
    ''' "+3" the discriminant is 25 - 24 = 1.
    ''' </summary>
    Dim a, b, c As String
    Dim aEquation, bEquation, cEquation As String
    ' variables d'incrémentation
    Dim i, y, z As Integer

    ' chiffres autorisés pour la saisie des coefficients
    Dim nombreA() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
    Dim nombreB() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
    Dim nombreC() As Char = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}

    'la procedure se lance au lancement du programme
    Private Sub FC2_Psd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'on rend invisible tout les composants de la connexion
        Discriminant.Visible = False
        observation.Visible = False
        racine.Visible = False
        EnsembleSolution.Visible = False
        ' The covering boxes start visible so the answers stay hidden until a solution is asked
        ' for.
        Cacher1.Visible = True
        Cacher2.Visible = True
        cacher3.Visible = True
        ' les composants de la connexion sont rendus invisibles
        Observation2.Visible = False
        Discri0.Visible = False
        EnsembleSolution2.Visible = False
        Equation2.Visible = False


        'affectation des signes a chaque indince
        ' cette affectation sert a garder le meme signe  jusq'a la fin du programme
        ' un signe peut etre modifié a partir de la source programme ici
        signe1(i + 0) = "-"
        ' The arrays have three slots (0 to 2), so writing at i + 1 stays in range while i is 0 or
        ' 1; after the pick below only slots 0 and 1 are read.
        ' Nothing writes these tables again, and every draw reads them.
        signe1(i + 1) = "+"

        signe2(y + 0) = "-"
        signe2(y + 1) = "+"

        signe3(z + 0) = "-"
        signe3(z + 1) = "+"

        'initialisation des nombres a utiliser
        Randomize()
        ' Rnd is in [0, 1), so m is 1 to 100 and never zero, which keeps a usable as a leading
        ' coefficient; n and o are 0 to 99.
        m = Int((100 * Rnd()) + 0) + 1
        n = Int((100 * Rnd()) + 0)
        o = Int((100 * Rnd()) + 0)

        'incrémentation
        i = i + 1
        'reinitialisation de i.


        i = Int((2 * Rnd()) + 0)
        y = y + 1
        'reinitialisation de y.


        y = Int((2 * Rnd()) + 0)
        z = z + 1
        'reinitialisation de z.


        z = Int((2 * Rnd()) + 0)


        ' A positive leading coefficient is written without its sign, while b and c always carry
        ' one, giving for example "37x² -5x +12 = 0".
        If (signe1(i) = "+") Then
            a = m.ToString
        Else
            a = signe1(i) & m.ToString
        End If

        b = signe2(y) & n.ToString
        c = signe3(z) & o.ToString

        equation.Text = a & "x² " & b & "x " & c & " = 0"
        Polynome.Text = "P(x) = " & a & "x² " & b & "x " & c
        aEquation = a : bEquation = b : cEquation = c
    End Sub

    Private Sub GenererEquation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenererEquation.Click
        Discriminant.Visible = False
        observation.Visible = False
        racine.Visible = False
        EnsembleSolution.Visible = False

        'initialisation des nombres a utiliser
        Randomize()
        m = Int((100 * Rnd()) + 0) + 1
        n = Int((100 * Rnd()) + 0)
        o = Int((100 * Rnd()) + 0)

        'incrémentation
        i = i + 1
        'reinitialisation de i.


        i = Int((2 * Rnd()) + 0)
        y = y + 1
        'reinitialisation de y.


        y = Int((2 * Rnd()) + 0)
        z = z + 1
        'reinitialisation de z.


        z = Int((2 * Rnd()) + 0)


        If (signe1(i) = "+") Then
            a = m.ToString
        Else
            a = signe1(i) & m.ToString
        End If

        b = signe2(y) & n.ToString
        c = signe3(z) & o.ToString


        equation.Text = a & "x² " & b & "x " & c & " = 0"
        aEquation = a : bEquation = b : cEquation = c

    End Sub

    'la proccedure se lance lors du click sur le boutton calculer

    'calcul du discriminant
    Private Sub CalculDiscriminant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculDiscriminant.Click
        'calcul du discriminant; d= b² -4ac
        d = (bEquation * bEquation) - (4 * aEquation * cEquation)

        'affichage du discriminant dans la zone textebox discriminant
        Discriminant.Visible = True
        observation.Visible = True
        Discriminant.Text = "∆ = " & d.ToString

        'si le discriminant est négatif; il n'éxiste pas de solution
        If (d < 0) Then
            observation.Text = "This equation does not have a solution"
            'si le discriminant est égal à zéro; la solution est un double
        ElseIf (d = 0) Then
            observation.Text = "This equation admits a double solution"

            'si le discriminant est supérieur a zéro; deux solutions distinctes
        Else
            observation.Text = "This equation admits two distinct solutions"

        End If
    End Sub

    'calcul de la solution
    Private Sub CalculSolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculSolution.Click
        'calcul du discriminant; d= b² -4ac
        d = (bEquation * bEquation) - (4 * aEquation * cEquation)

        'calcul des racines d'un trinome; x1= (-b- racine de (d))/2a;
        ' x2= (-b+ racine de (d))/2a;
        'calcul du x1
        Dim nombre1 As Double = ((-bEquation - Math.Sqrt(d)) / (2 * aEquation))

        'calcul du x2
        Dim nombre2 As Double = ((-bEquation + Math.Sqrt(d)) / (2 * aEquation))

        'affichage de l'ensemble solution avec le nombre arrondi 3
        Dim premierA2 As Double = Math.Round(nombre1, 3)
        ' When d is negative Math.Sqrt returns NaN, so both rounded roots are NaN and every
        ' comparison below is false.
        Dim deuxieme2A2 As Double = Math.Round(nombre2, 3)

        'calcul de la racine de l'équation; s'il admet une racine double;
        'la variable racine ayant la meme valeur pour x1= x2, ele ne contient
        ' donc qu'une valeur
        If (d = 0) Then
            'affichage du la solution dans la zone textebox racine
            racine.Visible = True
            EnsembleSolution.Visible = True

            ' Not rounded, unlike the two-root case. For a = "2", b = "+4" the double root is -4 /
            ' 4 = -1.
            racine.Text = (-bEquation / (2 * aEquation))
            EnsembleSolution.Text = "S = {" & premierA2.ToString & "}"

            'si le discriminant est supérieur a zéro; admet 2 racine distincte;
            ' Affiche la valeur des deux racines distinctes
        ElseIf (d > 0) Then
            'affichage du la solution dans la zone textebox racine
            racine.Visible = True
            EnsembleSolution.Visible = True

            racine.Text = "X1 = " & premierA2.ToString & "  and   X2 =" & deuxieme2A2.ToString


        End If

        'affichage de l'ensemble solution avec le nombre arrondi 3
        If (premierA2 < deuxieme2A2) Then
            ' With a negative a, x1 is the larger root, so the two are ordered before display. For
            ' a = "-1", b = "+0", c = "+4": x1 = 2, x2 = -2, shown as S = {-2 ; 2}.
            EnsembleSolution.Text = "S = {" & premierA2.ToString & " ; " & deuxieme2A2.ToString & "}"
            'si x2 est inférieur a x1 alors  afficher x2 avant x1 dans ma solution
        ElseIf (deuxieme2A2 < premierA2) Then
            EnsembleSolution.Text = "S = {" & deuxieme2A2.ToString & " ; " & premierA2.ToString & "}"
        End If


    End Sub

    'generer polynome 
    Private Sub genererPolynome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles genererPolynome.Click
        Cacher1.Visible = True

        'initialisation des nombres a utiliser
        Randomize()
        m = Int((100 * Rnd()) + 0) + 1
        n = Int((100 * Rnd()) + 0)
        o = Int((100 * Rnd()) + 0)

        'incrémentation
        i = i + 1
        'reinitialisation de i.


        i = Int((2 * Rnd()) + 0)
        y = y + 1
        'reinitialisation de y.


        y = Int((2 * Rnd()) + 0)
        z = z + 1
        'reinitialisation de z.


        z = Int((2 * Rnd()) + 0)


        If (signe1(i) = "+") Then
            a = m.ToString
        Else
            a = signe1(i) & m.ToString
        End If

        b = signe2(y) & n.ToString
        c = signe3(z) & o.ToString


        Polynome.Text = "P(x) = " & a & "x² " & b & "x " & c


    End Sub

    Private Sub solutionCanonique_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles solutionCanonique.Click
        'affichage de numerateurs et denominateurs dans les cases text
        Cacher1.Visible = False
        NbrA1.Text = a
        NbrB1.Text = n.ToString
        NbrC.Text = o.ToString
        ' The string is converted back to a number before doubling; m = 37 shows 74.
        Nbr2A1.Text = m.ToString * 2

        'affichage formule canonique
        NbrA3.Text = m.ToString
        NbrA2.Text = NbrA1.Text
        NbrB2.Text = NbrB1.Text
        Nbr2A2.Text = Nbr2A1.Text
        ' The constant term is shown over 4m, that is 4|a|, so its sign comes from S4 and the
        ' discriminant is shown as an absolute value.
        NbrA4.Text = 4 * m.ToString

        discriminant2 = (b * b) - (4 * a * c)
        discri.Text = Math.Abs(discriminant2)
        ' The constant of the canonical form is -∆/4a. Its sign is minus when ∆ and a have the
        ' same sign: ∆ > 0 with a positive gives "-", ∆ < 0 with a positive gives "+".
        If ((discriminant2 > 0) And (signe1(i) = "+")) Then
            S4.Text = "-"
        ElseIf ((discriminant2 > 0) And (signe1(i) = "-")) Then
            S4.Text = "+"
        ElseIf ((discriminant2 < 0) And (signe1(i) = "-")) Then
            S4.Text = "-"
        ElseIf ((discriminant2 < 0) And (signe1(i) = "+")) Then
            S4.Text = "+"

        End If

        ' The b term is divided by a, so it is positive when a and b share a sign.
        If (signe1(i) = signe2(y)) Then
            S1.Text = "+"

        Else
            S1.Text = "-"
        End If


        If (signe1(i) = signe2(y)) Then
            S3.Text = "+"

        Else
            S3.Text = "-"
        End If

        ' Likewise c/a is positive when a and c share a sign.
        If (signe1(i) = signe3(z)) Then
            S2.Text = "+"

        Else
            S2.Text = "-"
        End If


    End Sub

#Region "methode lorsque c[-6;0]"
    Private Sub ValiderEquation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValiderEquation.Click
        ' on rend tout d'abord invisible la valeur du discimenant

        Observation2.Visible = False
        Discri0.Visible = False

        Cacher2.Visible = True
        cacher3.Visible = True

        ' on rend visible la zone textebox de l'equation

        EnsembleSolution2.Visible = False
        Equation2.Visible = True

        ' verifie seulement la saisie du coefficient a
        If (NbreA.Text) = "0" Then
            MsgBox("a must be different from 0")
        Else

            ' testé le coeficient b de l'equation dans l'éventualité ou il serai positif et c négatif
            If (Val(NbreB.Text) > 0) And (Val(NbreC.Text) < 0) Then
                ' NumericUpDown shows positive values without a sign, so "+" is inserted where a
                ' positive b or c follows another term; a = 2, b = 3, c = -5 gives "2x²  + 3x -5 =
                ' 0".
                Equation2.Text = NbreA.Text & "x²  + " & NbreB.Text & "x " & NbreC.Text & " = 0"

            ElseIf (Val(NbreC.Text) > 0) And (Val(NbreB.Text) < 0) Then
                Equation2.Text = NbreA.Text & "x² " & NbreB.Text & "x  + " & NbreC.Text & " = 0"

            ElseIf (Val(NbreA.Text)) = 0 Then
                MsgBox("a must be different from 0")
                'test si le coeficient b et c sont nuls alors ne pas écrire le signe "+ 0"
            ElseIf (Val(NbreB.Text) = 0) And (Val(NbreC.Text) = 0) Then
                Equation2.Text = NbreA.Text & "x² = 0"
            ElseIf (Val(NbreB.Text) > 0) And (Val(NbreC.Text) = 0) Then
                Equation2.Text = NbreA.Text & "x²  + " & NbreB.Text & "x  = 0"
                'test si le coeficient b est nul alors ne pas écrire le signe "+ 0"
            ElseIf (Val(NbreC.Text) > 0) And (Val(NbreB.Text) = 0) Then
                Equation2.Text = NbreA.Text & "x²  + " & NbreC.Text & " = 0"
            ElseIf (Val(NbreB.Text) < 0) And (Val(NbreC.Text) = 0) Then
                Equation2.Text = NbreA.Text & "x² " & NbreB.Text & "x  = 0"
            ElseIf (Val(NbreC.Text) < 0) And (Val(NbreB.Text) = 0) Then
                Equation2.Text = NbreA.Text & "x² " & NbreC.Text & " = 0"
            Else
                'NbreB.text> 0 And NbreC.text>0
                If (NbreB.Text > 0) And (NbreC.Text > 0) Then
                    Equation2.Text = NbreA.Text & "x²  + " & NbreB.Text & "x  + " & NbreC.Text & " = 0"
                Else
                    Equation2.Text = NbreA.Text & "x² " & NbreB.Text & "x " & NbreC.Text & " = 0"
                End If

            End If

        End If
    End Sub
#End Region

#Region "calcul du discriminant et solution"
    Private Sub CalculerDiscriminant2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculerDiscriminant2.Click
        'on rend visible la zone text discriminant
        Observation2.Visible = True
        Discri0.Visible = True

        'on calcule le discriminant b²-4ac
        If (Val(NbreB.Text) = 0) And (Val(NbreC.Text) = 0) Then
            discriminant0 = 0
        Else
            ' The formula result is turned into text and converted back into the Double field. For
            ' a = 1, b = -3, c = 2: 9 - 8 = 1.
            discriminant0 = ((Val(NbreB.Text) * Val(NbreB.Text)) - (4 * Val(NbreA.Text) * Val(NbreC.Text))).ToString
        End If

        Discri0.Text = "∆ = " & discriminant0.ToString

        If (discriminant0 < 0) Then
            Observation2.Text = "This equation does not have a solution"
        ElseIf (discriminant0 = 0) Then
            Observation2.Text = "This equation admits a double solution"
        Else
            Observation2.Text = "This equation admits two distinct solutions"

        End If

    End Sub

    Private Sub CalculerSolution2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculerSolution2.Click
        'b=0 et c=0
        If (Val(NbreB.Text) = 0) And (Val(NbreC.Text) = 0) And (discriminant0 = 0) Then
            ' With b = 0 and c = 0 the only root is 0 over 2a.
            xDouble.Text = "X1 = X2 = "
            X1Numerateur.Text = "0"
            X1Denominateur.Text = 2 * CDbl(NbreA.Text)
            X1Valeur.Text = " = 0"

            'calcul du discriminant égal à 0; la solution est une double
            Cacher2.Visible = False
            EnsembleSolution2.Visible = True

            'affichage de l'ensemble solution
            EnsembleSolution2.Text = "S = {" & CDbl(0).ToString & "}"

        Else
            ' No branch below runs for a negative discriminant, and the covering boxes stay in
            ' place.
            If (discriminant0 = 0) Then
                ' A double root fills only the X1 row; only Cacher2 is hidden below, so the X2 row
                ' stays covered.
                xDouble.Text = "X1 = X2 = "
                X1Numerateur.Text = (-CDbl(NbreB.Text))
                X1Denominateur.Text = 2 * CDbl(NbreA.Text)
                ' valeur arrondie a 3 chiffres apres la virgule
                Dim discri15 As Double = Math.Round(-(CDbl(NbreB.Text) / (2 * CDbl(NbreA.Text))), 3)
                X1Valeur.Text = " = " & discri15.ToString

                'calcul du discriminant égal à 0; la solution est une double
                Cacher2.Visible = False
                EnsembleSolution2.Visible = True

                'affichage de l'ensemble solution avec le nombre arrondi 3
                Dim discri15z As Double = Math.Round(-(CDbl(NbreB.Text) / (2 * CDbl(NbreA.Text))), 3)

                EnsembleSolution2.Text = "S = {" & discri15z.ToString & "}"

            ElseIf (discriminant0 > 0) Then
                xDouble.Text = "X1 = "
                ' The numerator is shown as text. For a = 1, b = -3, c = 2 it reads "3 - √ 1" over
                ' 2, value 1, and x2 = 2.
                X1Numerateur.Text = (-CDbl(NbreB.Text)).ToString & " - " & "√ " & discriminant0.ToString
                X1Denominateur.Text = 2 * CDbl(NbreA.Text)
                ' valeur de x1 arrondie a 3 chiffres apres la virgule
                Dim discri16 As Double = Math.Round((-CDbl(NbreB.Text) - Math.Sqrt(discriminant0)) / (2 * CDbl(NbreA.Text)), 3)
                X1Valeur.Text = " = " & discri16.ToString

                X2Numerateur.Text = (-CDbl(NbreB.Text)).ToString & " + " & "√ " & discriminant0.ToString
                X2Denominateur.Text = 2 * CDbl(NbreA.Text)
                ' valeur de x2 arrondie a 3 chiffres apres la virgule
                Dim discri17 As Double = Math.Round((-CDbl(NbreB.Text) + Math.Sqrt(discriminant0)) / (2 * CDbl(NbreA.Text)), 3)
                X2Valeur.Text = " = " & discri17.ToString

                'calcul du discriminant supérieur par rapoort à 0; 2 racine distincte
                'on masque les zones textebox cacher3 et cacher2

                cacher3.Visible = False
                Cacher2.Visible = False
                EnsembleSolution2.Visible = True


                'affichage de l'ensemble solution dans l'ordre croissant pour la solution à 2 racines disctinctes
                Dim solution21 As Double = Math.Round((-CDbl(NbreB.Text) - Math.Sqrt(discriminant0)) / (2 * CDbl(NbreA.Text)), 3)
                Dim solution22 As Double = Math.Round((-CDbl(NbreB.Text) + Math.Sqrt(discriminant0)) / (2 * CDbl(NbreA.Text)), 3)

                ' If a is negative the minus-root is the larger one, hence the ordering.
                If (solution21 < solution22) Then
                    EnsembleSolution2.Text = "S = {" & solution21.ToString & " ; " & solution22.ToString & "}"
                    'si x2 est inférieur a x1 alors  afficher x2 avant x1 dans ma solution
                ElseIf (solution22 < solution21) Then
                    EnsembleSolution2.Text = "S = {" & solution22.ToString & " ; " & solution21.ToString & "}"
                End If
            End If
        End If


    End Sub

#End Region


#Region "valeur cacher"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each arrow button removes the box covering one theory section; nothing in this form
        ' makes it visible again.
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
#End Region

End Class
