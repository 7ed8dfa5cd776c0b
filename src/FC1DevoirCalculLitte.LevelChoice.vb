Partial Public Class FC1DevoirCalculLitte
    Inherits System.Windows.Forms.Form

    Dim y As Integer
    Dim x As Integer

    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Tampon1Ok As System.Windows.Forms.TextBox
    Friend WithEvents Tampon2Ok As System.Windows.Forms.TextBox
    Friend WithEvents TamponSolution As System.Windows.Forms.TextBox
    Friend WithEvents TamponGrand As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Builds a new exercise for the level chosen in NiveauFait and stores its expected answer in
    ''' Tampon1Ok. Only indexes 0, 1 and 2 do anything. Each level block runs on its own, so a
    ''' change to the shared generation steps has to be made in all three.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged 'on créé une sub
        Dim EntierX1, NombreX2, EntierY1, NombreY2, EntierA2, NombreA2, EntierB2, NombreB2 As String 'on créé les parties de l'expression sous forme de texte
        Dim element As Integer = 0 ' on créé element pour l'indexation (voir plus loin)
        ' VB array bounds are upper indexes, so (2) gives slots 0 to 2. Only slots 0 and 1 get a
        ' sign, and the random sign index is always 0 or 1, so it always hits a filled slot.
        Dim TableauOperationX(2), TableauOperationY(2), TableauOperationA(2), TableauOperationB(2), TableauLettre(3) As String ' on créé TableauOperationX, Y, A et B contenant les opérations, tableauLettre contentant les inconnues
        'on créé ensuite NombreX1, Y1, A1, B1 les parties les plus petites
        Dim NombreX1, NombreY1, NombreA1, NombreB1, EntierX2, EntierY2 As Integer
        Dim elementY, elementA, elementB, ElementLettre, element2 As Integer

        If NiveauFait.SelectedIndex = 0 Then 'si niveau = 0 on rentre dans la condition
            Timer1.Start() 'on lance le compteur
            ' This needs ListView4 to have at least one row with at least three columns. Otherwise
            ' the indexer throws before any exercise is built.
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text 'on initialise le chronomètre
            Randomize() 'on initialise le générateur aléatoire pour que chaque génération ne soit pas identique
            TableauOperationX(element + 0) = "-" 'on met - a l'index "element +0"
            TableauOperationX(element + 1) = "+" 'on met + a l'index "element +1"
            TableauOperationY(elementY + 0) = "-" 'on met - a l'index "elementY +0"
            TableauOperationY(elementY + 1) = "+" 'on met + a l'index "elementY +1"
            TableauOperationA(elementA + 0) = "-" 'on met - a l'index "elementA +0"
            TableauOperationA(elementA + 1) = "+" 'on met + a l'index "elementA +1"
            ' At this point all the index counters are still 0, so these lines fill slots 0 and 1
            ' of each table, whichever counter is named.
            TableauOperationB(elementA + 0) = "-" 'on met - a l'index "elementA +0"
            TableauOperationB(elementA + 1) = "+" 'on met + a l'index "elementA +1"
            TableauLettre(ElementLettre + 0) = "P" 'on met P a l'index "ElementLettre +0"
            TableauLettre(ElementLettre + 1) = "Q" 'on met Q a l'index "ElementLettre +1"
            TableauLettre(ElementLettre + 2) = "F" 'on met F a l'index "ElementLettre +2"

            Randomize() 'on initialise le générateur aléatoire pour que chaque génération ne soit pas identique
            ' Rnd returns a value in [0, 1), so Int(50 * Rnd()) is at most 49 and can be 0. A
            ' coefficient of 0 is shown as is, for example "0x".
            NombreX1 = CInt(Int((50 * Rnd()) + 0)) 'NombreX1 reçoit un entier compris entre 0 et 49  
            NombreY1 = CInt(Int((50 * Rnd()) + 0)) 'NombreY1 reçoit un entier compris entre 0 et 49  
            NombreA1 = CInt(Int((50 * Rnd()) + 0)) 'NombreA1 reçoit un entier compris entre 0 et 49  
            NombreB1 = CInt(Int((50 * Rnd()) + 0)) 'NombreB1 reçoit un entier compris entre 0 et 49  
            EntierX2 = CInt(Int((50 * Rnd()) + 0)) 'EntierX2 reçoit un entier compris entre 0 et 49  
            EntierY2 = CInt(Int((50 * Rnd()) + 0)) 'EntierY2 reçoit un entier compris entre 0 et 49  
            element = element + 1
            element = CInt(Int((2 * Rnd()) + 0)) ' on incrémente puis on le remplace par un nombre compris entre 0 et 1
            elementY = elementY + 1
            elementY = CInt(Int((2 * Rnd()) + 0))
            elementA = elementA + 1
            elementA = CInt(Int((2 * Rnd()) + 0))
            elementB = elementB + 1
            elementB = CInt(Int((2 * Rnd()) + 0))
            ElementLettre = ElementLettre + 1 'on incrémente ElementLettre 
            ' The range 0 to 2 matches the three letters P, Q and F stored above.
            ElementLettre = CInt(Int((3 * Rnd()) + 0)) 'puis on le remplace par un nombre compris entre 0 et 2 pour générer une lettre de façon aléatoire

            ' The display copies put a space between the sign and the number (for example "- 5").
            ' This spacing is for reading only and is never parsed.
            NombreX2 = TableauOperationX(element) & NombreX1.ToString() 'NombreX2 reçoit un caractère + ou - avec le NombreX1 
            NombreY2 = TableauOperationY(elementY) & " " & NombreY1.ToString() 'NombreY2 reçoit un caractère + ou - avec le NombreY1 
            NombreA2 = TableauOperationA(elementA) & " " & NombreA1.ToString() 'NombreA2 reçoit un caractère + ou - avec le NombreA1 
            NombreB2 = TableauOperationB(elementB) & " " & NombreB1.ToString() 'NombreB2 reçoit un caractère + ou - avec le NombreB1 

            ' These copies have no space (for example "-5"). Int turns this signed text back into
            ' a number, so the sign picked from the table carries into the expected answer.
            EntierX1 = TableauOperationX(element) & NombreX1.ToString() 'EntierX1 reçoit un caractère + ou - avec le NombreX1 
            EntierY1 = TableauOperationY(elementY) & NombreY1.ToString() 'EntierY1 reçoit un caractère + ou - avec le NombreY1 
            EntierA2 = TableauOperationA(elementA) & NombreA1.ToString() 'EntierA2 reçoit un caractère + ou - avec le NombreA1 
            EntierB2 = TableauOperationB(elementB) & NombreB1.ToString() 'EntierB2 reçoit un caractère + ou - avec le NombreB1 

            ' A leading "+" is left off the first term. For example, with +12, -5, +30, -7 this
            ' shows "P = 12x - 5y + 30x - 7y".
            If TableauOperationX(element) = "+" Then 'Affiche cette équation si l'entier entre X est Positif
                TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & NombreX1.ToString() & "x " & NombreY2.ToString() & "y " & NombreA2.ToString() & "x " & NombreB2.ToString() & "y" 'ecrase la réponse à chaque tampon
            Else 'Affiche cette équation si l'entier entre X est Negatif
                TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & NombreX2.ToString() & "x " & NombreY2.ToString() & "y " & NombreA2.ToString() & "x " & NombreB2.ToString() & "y" 'ecrase la réponse à chaque tampon
            End If
            ' TextBox1 must be filled before this line, because the prompt copies its text.
            OperationFait.Text = "Reduce the expression of " & TableauLettre(ElementLettre).ToString() & " Next: " & TextBox1.Text 'affiche l'opération à faire
            ' The y coefficient is the sum of the two signed y terms. The x coefficient is the sum
            ' of the two signed x terms.
            If (Int(EntierY1) + Int(EntierB2)) < 0 Then 'affiche la réponse du tampon n° 1
                ' Math.Abs with a literal "x-" avoids a double sign. With the numbers above, -5 +
                ' -7 = -12 gives "P = 42x-12y", not "42x+-12y".
                Tampon1Ok.Text = TableauLettre(ElementLettre).ToString() & " = " & (Int(EntierX1) + Int(EntierA2)).ToString() & "x-" & Math.Abs(Int(Int(EntierY1) + Int(EntierB2))).ToString() & "y" 'ecrase la réponse à chaque tampon
            Else
                Tampon1Ok.Text = TableauLettre(ElementLettre).ToString() & " = " & (Int(EntierX1) + Int(EntierA2)).ToString() & "x+" & Int(Int(EntierY1) + Int(EntierB2)).ToString() & "y" 'ecrase la réponse à chaque tampon
            End If

            ImageRater.Visible = False 'masque l'image rater
            ImageTrouver.Visible = False 'masque l'image trouver
            TexteRater.Visible = False 'masque le texte rater
            TexteTrouver.Visible = False 'masque le texte trouver
            TempsFini.Visible = False 'masque le temps fini
            Nombre2.Visible = True 'affiche le nombre 2
            ' Tampon1Ok holds the expected answer. It is hidden here so the answer is not on
            ' screen while the exercise is shown.
            Tampon1Ok.Visible = False 'masque le tampon 1 de l'opération
            Tampon2Ok.Visible = False 'masque le tampon 2 de l'opération
            TamponSolution.Visible = False 'masque le tampon de solution
            TamponGrand.Visible = False 'masque le tampon n°3
            masquer.Visible = False 'masque le masquer
            Reponse.Enabled = True 'rend utilisable la reponse
            BtnOperation.Enabled = False 'rend inutilisable le bouton operation 
            BtnReponse.Enabled = False 'rend inutilisable le bouton reponse 
            Chrono.Visible = True 'rend visible le chronometre 
            ' The level choice is locked while it stays disabled, so this handler cannot rebuild
            ' the exercise and overwrite the stored answer during the countdown.
            NiveauFait.Enabled = False
            Reponse2.Visible = False
            Reponse2.Enabled = True
            ' The previous attempt is cleared so an old answer cannot be checked against the new
            ' exercise.
            ReponseOk.Text = "" 'remise à 0 de l'interface 
            Reponse.Text = "" 'remise à 0 de l'interface 
        End If


        ' Level 1 generates its terms the same way as level 0. Only the prompt and the stored
        ' answer differ.
        If NiveauFait.SelectedIndex = 1 Then 'si niveau = 1 on rentre dans la condition
            Timer1.Start() 'on lance le compteur
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text 'on initialise le chronomètre
            Randomize() 'on initialise le générateur aléatoire pour que chaque génération ne soit pas identique
            TableauOperationX(element + 0) = "-" 'on met - a l'index "element +0"
            TableauOperationX(element + 1) = "+" 'on met + a l'index "element +1"
            TableauOperationY(elementY + 0) = "-" 'on met - a l'index "elementY +0"
            TableauOperationY(elementY + 1) = "+" 'on met + a l'index "elementY +1"
            TableauOperationA(elementA + 0) = "-" 'on met - a l'index "elementA +0"
            TableauOperationA(elementA + 1) = "+" 'on met + a l'index "elementA +1"
            TableauOperationB(elementA + 0) = "-" 'on met - a l'index "elementA +0"
            TableauOperationB(elementA + 1) = "+" 'on met + a l'index "elementA +1"
            TableauLettre(ElementLettre + 0) = "P" 'on met P a l'index "ElementLettre +0"
            TableauLettre(ElementLettre + 1) = "Q" 'on met Q a l'index "ElementLettre +1"
            TableauLettre(ElementLettre + 2) = "F" 'on met F a l'index "ElementLettre +2"

            Randomize() 'on initialise le générateur aléatoire pour que chaque génération ne soit pas identique
            NombreX1 = CInt(Int((50 * Rnd()) + 0)) 'NombreX1 reçoit un entier compris entre 0 et 49             
            NombreY1 = CInt(Int((50 * Rnd()) + 0)) 'NombreY1 reçoit un entier compris entre 0 et 49             
            NombreA1 = CInt(Int((50 * Rnd()) + 0)) 'NombreA1 reçoit un entier compris entre 0 et 49             
            NombreB1 = CInt(Int((50 * Rnd()) + 0)) 'NombreB1 reçoit un entier compris entre 0 et 49             
            EntierX2 = CInt(Int((50 * Rnd()) + 0)) 'EntierX2 reçoit un entier compris entre 0 et 49             
            EntierY2 = CInt(Int((50 * Rnd()) + 0)) 'EntierY2 reçoit un entier compris entre 0 et 49    
            element = element + 1 ' on incrémente puis on le remplace par un nombre compris entre 0 et 1  
            element = CInt(Int((2 * Rnd()) + 0))
            elementY = elementY + 1
            elementY = CInt(Int((2 * Rnd()) + 0))
            elementA = elementA + 1
            elementA = CInt(Int((2 * Rnd()) + 0))
            elementB = elementB + 1
            elementB = CInt(Int((2 * Rnd()) + 0))
            ElementLettre = ElementLettre + 1 'on incrémente ElementLettre 
            ElementLettre = CInt(Int((3 * Rnd()) + 0)) 'puis on le remplace par un nombre compris entre 0 et 2 pour générer une lettre de façon aléatoire

            NombreX2 = TableauOperationX(element) & NombreX1.ToString() 'NombreX2 reçoit un caractère + ou - avec le NombreX1 
            NombreY2 = TableauOperationY(elementY) & " " & NombreY1.ToString() 'NombreY2 reçoit un caractère + ou - avec le NombreY1 
            NombreA2 = TableauOperationA(elementA) & " " & NombreA1.ToString() 'NombreA2 reçoit un caractère + ou - avec le NombreA1 
            NombreB2 = TableauOperationB(elementB) & " " & NombreB1.ToString() 'NombreB2 reçoit un caractère + ou - avec le NombreB1 

            EntierX1 = TableauOperationX(element) & NombreX1.ToString() 'EntierX1 reçoit un caractère + ou - avec le NombreX1 
            EntierY1 = TableauOperationY(elementY) & NombreY1.ToString() 'EntierY1 reçoit un caractère + ou - avec le NombreY1 
            EntierA2 = TableauOperationA(elementA) & NombreA1.ToString() 'EntierA2 reçoit un caractère + ou - avec le NombreA1 
            EntierB2 = TableauOperationB(elementB) & NombreB1.ToString() 'EntierB2 reçoit un caractère + ou - avec le NombreB1

            If TableauOperationX(element) = "+" Then 'Affiche cette équation si le nombre entre X est Positif
                TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & NombreX1.ToString() & "x " & NombreY2.ToString() & "y " & NombreA2.ToString() & "x " & NombreB2.ToString() & "y" 'ecrase la réponse à chaque tampon
            Else 'Affiche cette équation si le nombre entre X est Negatif
                TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & NombreX2.ToString() & "x " & NombreY2.ToString() & "y " & NombreA2.ToString() & "x " & NombreB2.ToString() & "y" 'ecrase la réponse à chaque tampon
            End If
            ' x and y come from EntierX2 and EntierY2, so they are always between 0 and 49 and
            ' never negative.
            OperationFait.Text = "Calculate the value of " & TableauLettre(ElementLettre).ToString() & " for x = " & EntierX2.ToString() & " and y = " & EntierY2.ToString() & " : " & TextBox1.Text 'affiche l'opération à faire 

            ' The expected value is (x coefficient sum) * x + (y coefficient sum) * y. For
            ' example, 12 + 30 = 42 and -5 + -7 = -12. With x = 2 and y = 3 the answer is 42 * 2 +
            ' (-12) * 3 = 48. The number is stored as plain text with no letter prefix.
            Tampon1Ok.Text = Int((Int(EntierX1) + Int(EntierA2)) * EntierX2) + Int(Int(Int(EntierY1) + Int(EntierB2)) * EntierY2) 'ecrase la réponse à chaque tampon

            ImageRater.Visible = False 'masque l'image rater
            ImageTrouver.Visible = False 'masque l'image trouver
            TexteRater.Visible = False 'masque le texte rater
            TexteTrouver.Visible = False 'masque le texte trouver
            TempsFini.Visible = False 'masque le temps fini
            Reponse.Enabled = True 'rend utilisable la reponse
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False 'masque le masquer
            BtnOperation.Visible = True 'rend visible le bouton operation
            BtnReponse.Visible = True 'rend visible le bouton reponse
            BtnOperation.Enabled = False 'rend inutilisable le bouton operation 
            BtnReponse.Enabled = False 'rend inutilisable le bouton reponse 
            Chrono.Visible = True 'rend visible le chronometre 
            NiveauFait.Enabled = False
            ReponseOk.Text = "" 'remise à 0 de l'interface 
            Reponse.Text = "" 'remise à 0 de l'interface 
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

        ' Level 2 multiplies two terms. It uses only the X and Y coefficients; the A and B terms
        ' are built but do not appear in the exercise.
        If NiveauFait.SelectedIndex = 2 Then 'si niveau = 2 on rentre dans la condition
            Timer1.Start() 'on lance le compteur
            Chrono.Text = ListView4.Items.Item(0).SubItems.Item(2).Text 'on initialise le chronomètre
            Randomize() 'on initialise le générateur aléatoire pour que chaque génération ne soit pas identique
            TableauOperationX(element + 0) = "-" 'on met - a l'index "element +0"
            TableauOperationX(element + 1) = "+" 'on met + a l'index "element +1"
            TableauOperationY(elementY + 0) = "-" 'on met - a l'index "elementY +0"
            TableauOperationY(elementY + 1) = "+" 'on met + a l'index "elementY +1"
            TableauOperationA(elementA + 0) = "-" 'on met - a l'index "elementA +0"
            TableauOperationA(elementA + 1) = "+" 'on met + a l'index "elementA +1"
            TableauOperationB(elementA + 0) = "-" 'on met - a l'index "elementA +0"
            TableauOperationB(elementA + 1) = "+" 'on met + a l'index "elementA +1"
            TableauLettre(ElementLettre + 0) = "P" 'on met P a l'index "ElementLettre +0"
            TableauLettre(ElementLettre + 1) = "Q" 'on met Q a l'index "ElementLettre +1"
            TableauLettre(ElementLettre + 2) = "F" 'on met F a l'index "ElementLettre +2"

            Randomize() 'on initialise le générateur aléatoire pour que chaque génération ne soit pas identique
            NombreX1 = CInt(Int((50 * Rnd()) + 0)) 'NombreX1 reçoit un entier compris entre 0 et 49             
            NombreY1 = CInt(Int((50 * Rnd()) + 0)) 'NombreY1 reçoit un entier compris entre 0 et 49             
            NombreA1 = CInt(Int((50 * Rnd()) + 0)) 'NombreA1 reçoit un entier compris entre 0 et 49             
            NombreB1 = CInt(Int((50 * Rnd()) + 0)) 'NombreB1 reçoit un entier compris entre 0 et 49             
            EntierX2 = CInt(Int((50 * Rnd()) + 0)) 'EntierX2 reçoit un entier compris entre 0 et 49             
            EntierY2 = CInt(Int((50 * Rnd()) + 0)) 'EntierY2 reçoit un entier compris entre 0 et 49             
            element = element + 1 ' on incrémente puis on le remplace par un nombre compris entre 0 et 1  
            element = CInt(Int((2 * Rnd()) + 0))
            elementY = elementY + 1
            elementY = CInt(Int((2 * Rnd()) + 0))
            elementA = elementA + 1
            elementA = CInt(Int((2 * Rnd()) + 0))
            elementB = elementB + 1
            elementB = CInt(Int((2 * Rnd()) + 0))
            ElementLettre = ElementLettre + 1 'on incrémente ElementLettre 
            ElementLettre = CInt(Int((3 * Rnd()) + 0)) 'puis on le remplace par un nombre compris entre 0 et 2 pour générer une lettre de façon aléatoire
            element2 = element2 + 1
            ' The value 0 or 1 chooses between squaring one letter and multiplying two different
            ' letters.
            element2 = CInt(Int((2 * Rnd()) + 0))
            NombreX2 = TableauOperationX(element) & NombreX1.ToString() 'NombreX2 reçoit un caractère + ou - avec le NombreX1 
            NombreY2 = TableauOperationY(elementY) & " " & NombreY1.ToString() 'NombreY2 reçoit un caractère + ou - avec le NombreY1 
            NombreA2 = TableauOperationA(elementA) & " " & NombreA1.ToString() 'NombreA2 reçoit un caractère + ou - avec le NombreA1 
            NombreB2 = TableauOperationB(elementB) & " " & NombreB1.ToString() 'NombreB2 reçoit un caractère + ou - avec le NombreB1 

            EntierX1 = TableauOperationX(element) & NombreX1.ToString() 'EntierX1 reçoit un caractère + ou - avec le NombreX1 
            EntierY1 = TableauOperationY(elementY) & NombreY1.ToString() 'EntierY1 reçoit un caractère + ou - avec le NombreY1 
            EntierA2 = TableauOperationA(elementA) & NombreA1.ToString() 'EntierA2 reçoit un caractère + ou - avec le NombreA1 
            EntierB2 = TableauOperationB(elementB) & NombreB1.ToString() 'EntierB2 reçoit un caractère + ou - avec le NombreB1 

            ' With element2 = 1 both factors use the letter a, so the answer is in a².
            If element2 = 1 Then
                If TableauOperationX(element) = "+" Then 'Affiche cette équation si le nombre entre X est Positif
                    ' The "x" in this text is a multiplication sign, not the variable x. The
                    ' second factor keeps its sign inside brackets, for example "P = 12a x (-5)a".
                    TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & NombreX1.ToString() & "a x (" & EntierY1.ToString() & ")a" 'ecrase la réponse à chaque tampon
                Else 'Affiche cette équation si le nombre entre X est Negatif
                    TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & EntierX1.ToString() & "a x (" & EntierY1.ToString() & ")a" 'ecrase la réponse à chaque tampon
                End If
                OperationFait.Text = "Reduce the expression of " & TableauLettre(ElementLettre).ToString() & " Next :" & TextBox1.Text 'affiche l'opération à faire 
                ' The coefficient is the product of the two signed numbers. For example, +12 * -5
                ' gives "P = -60a²".
                Tampon1Ok.Text = TableauLettre(ElementLettre).ToString() & " = " & (Int(EntierX1) * Int(EntierY1)).ToString() & "a²" 'ecrase la réponse à chaque tampon
            Else
                If TableauOperationX(element) = "+" Then 'Affiche cette équation si le nombre entre X est Positif
                    TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & NombreX1.ToString() & "a x (" & EntierY1.ToString() & ")b" 'ecrase la réponse à chaque tampon
                Else 'Affiche cette équation si le nombre entre X est Negatif
                    TextBox1.Text = TableauLettre(ElementLettre).ToString() & " = " & EntierX1.ToString() & "a x (" & EntierY1.ToString() & ")b" 'ecrase la réponse à chaque tampon
                End If
                OperationFait.Text = "Reduce the expression of " & TableauLettre(ElementLettre).ToString() & " Next : " & TextBox1.Text  'affiche l'opération à faire 
                ' Different letters give an "ab" term. For example, -12 * +5 gives "P = -60ab".
                Tampon1Ok.Text = TableauLettre(ElementLettre).ToString() & " = " & (Int(EntierX1) * Int(EntierY1)).ToString() & "ab" 'ecrase la réponse à chaque tampon

            End If

            ImageRater.Visible = False 'masque l'image rater
            ImageTrouver.Visible = False 'masque l'image trouver
            TexteRater.Visible = False 'masque le texte rater
            TexteTrouver.Visible = False 'masque le texte trouver
            TempsFini.Visible = False 'masque le temps fini
            Reponse.Enabled = True 'rend utilisable la reponse
            Reponse2.Visible = False
            Reponse2.Enabled = True
            masquer.Visible = False 'masque le masquer
            BtnOperation.Visible = True 'rend visible le bouton operation
            BtnReponse.Visible = True 'rend visible le bouton reponse
            BtnOperation.Enabled = False 'rend inutilisable le bouton operation 
            BtnReponse.Enabled = False 'rend inutilisable le bouton reponse 
            Chrono.Visible = True 'rend visible le chronometre 
            NiveauFait.Enabled = False
            ReponseOk.Text = "" 'remise à 0 de l'interface 
            Reponse.Text = "" 'remise à 0 de l'interface 
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

        End If

    End Sub
End Class
