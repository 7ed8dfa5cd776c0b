' Loads two pipe-separated text files into ListView1 and ListView2 when the form opens, then fills
' the Choix combo with the topics and reconfigures the input boxes, labels and sub-choice list
' each time a topic is picked. The two list views serve as lookup tables: the selection handler
' reads fixed rows from them and passes the text to RemplacerImage with the Figure control, so
' both files must be loaded before a topic that needs a figure is chosen. The position of each
' topic in Choix is the contract, because every block in the handler tests a literal index that
' matches the order in which Load adds the labels. Setting SelectedIndex at the end of loading
' runs the handler for the placeholder entry, which sets the initial visibility of the panels.
Imports System.IO
Partial Public Class CalculatriceSYVEBEX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. Both list views are filled before the combo gets a selection
    ''' because choosing a topic later reads fixed rows from them, though the placeholder at index 0
    ''' reads nothing.
    ''' </summary>
    Private Sub CalculatriceSYVEBEX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The window title comes from the assembly name.
        Me.Text = My.Application.Info.AssemblyName
        ' chemin is a field of the class used as the base folder; this file is read into ListView1
        ' and supplies the theorem figures. The Boolean result is ignored, so a failed read shows
        ' up only when a topic indexes a row that is not there.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\CYCLE1\ImageFormule.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' This file is read into ListView2 and supplies one row per plane or solid figure; topics
        ' 15 to 27 read rows 0 to 12 in that order.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\CYCLE1\FigureEtFormule.txt", "|")
        ' The handler tests the position of each label, so inserting, removing or reordering an
        ' entry moves every later topic onto the wrong block. "Choix" at position 0 is a
        ' placeholder that gets only the shared resets.
        Choix.Items.AddRange(New Object() {"Choix",
                                           "Système de deux équations à deux inconus",
                                           "Propriété de Pythagore", "Propriété de Thalès",
                                           "Addition", "Soustraction", "Multiplication", "Division",
                                           "Algèbre",
                                           "Nombre décimaux", "Equations", "Inéquations",
                                           "Fractions", "Racine carrée", "Puissance", "Carré", "Triangle", "Rectangle",
                                           "Cercle", "Trapère", "Losange", "Pavé", "Cube",
                                           "Cylindre", "Prisme", "Cône", "Pyramide", "Sphère"})
        ' Moving the selection to the placeholder raises SelectedIndexChanged when the selection
        ' actually changes. The handler then runs once and hides the system, fraction, square-root
        ' and power panels before the user picks anything.
        Choix.SelectedIndex = 0
        ' Shown on every load, the message tells users to type decimals with a point, so 2,5 must
        ' be entered as 2.5.
        MsgBox("Pour mettre la virgule, il faut utiliser le point (.)  Exemple : 2,5 = 2.5")
    End Sub

    ''' <summary>
    ''' Reads a text file line by line and adds one ListView1 row per line, splitting on a pipe. It
    ''' returns True when the read finishes and False when any exception is raised, because the
    ''' Catch swallows it. For example, the line "a|b|c" becomes a row whose text is "a" with
    ''' sub-items "b" and "c", so SubItems(0) is "a" and SubItems(1) is "b".
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim alSISP As New ArrayList
        Dim objItem As ListViewItem
        Dim sLine As String
        Dim objStreamReader As StreamReader
        Dim retVal As Boolean = False
        Try
            sLine = ""
            ' An empty path falls back to the textfile1 field; a Nothing path also has Len 0, so
            ' it takes the same fallback.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten, so every call splits on a pipe whatever the
            ' caller passed.
            sSeperator = "|"
            ' The reader is opened before the existence test. A missing file raises here and jumps
            ' to the Catch with retVal still False, so the File.Exists branch is reached only when
            ' opening succeeded.
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' Details view, grid lines and full-row selection are set only when the file was
                ' opened.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at end of stream, which both skips the add and ends
                    ' the loop. An empty line is not Nothing, so it still adds a row whose single
                    ' field is an empty string.
                    sLine = objStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        ' CChar takes the first character of the separator string. The split keeps
                        ' empty fields, so "a||c" yields three columns with an empty middle one.
                        sArray = sLine.Split(CChar(sSeperator))
                        objItem = New ListViewItem(sArray)
                        ' Rows are appended, not replaced. A second call without clearing
                        ' ListView1 adds duplicate rows, while the fixed row numbers in the
                        ' selection handler would still point at the first copy.
                        ListView1.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            ' True means the whole file was read. If an exception occurs partway, the rows added
            ' before it stay in the list and the result is False.
            retVal = True
        Catch ex As Exception
        End Try
        ' Assigning to the function name sets the return value, the older VB form of Return.
        Fill_TreeView = retVal
    End Function

    ''' <summary>
    ''' Works like Fill_TreeView but targets ListView2 and falls back to the textfile2 field when
    ''' the path is empty. The selection handler indexes this table by row number up to 12, so the
    ''' file needs at least 13 lines.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "C:\SYVEBEXGes\ENTREPRISE\ListeEmployer.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim sArray() As String
        Dim alSISP As New ArrayList
        Dim objItem As ListViewItem
        Dim sLine As String
        Dim objStreamReader As StreamReader
        Dim retVal As Boolean = False
        Try
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    sLine = objStreamReader.ReadLine
                    If Not sLine Is Nothing Then
                        sArray = sLine.Split(CChar(sSeperator))
                        objItem = New ListViewItem(sArray)
                        ListView2.Items.Add(objItem)
                    End If
                Loop Until sLine Is Nothing
                objStreamReader.Close()
            End If
            retVal = True
        Catch ex As Exception
        End Try
        Fill_TreeView2 = retVal
    End Function

    ''' <summary>
    ''' Reconfigures the form for the topic at Choix.SelectedIndex. Each call first resets the
    ''' shared inputs and answers, then tests one literal index in each If block. The blocks are
    ''' independent rather than ElseIf, so only the block for the current index applies its changes.
    ''' The If/Else pairs for indexes 1, 12, 13 and 14 run on every call and show or hide their own
    ''' panels.
    ''' </summary>
    Private Sub Choix_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Choix.SelectedIndexChanged
        ' The three mask controls are made visible on every selection, whatever the topic.
        Masque1.Visible = True : Masque2.Visible = True : Masque3.Visible = True

        ' Clearing all seven number boxes and both answers means values typed for one topic never
        ' carry over to the next.
        Nbre1.Text = "" : Nbre2.Text = "" : Nbre3.Text = "" : Nbre4.Text = "" : Nbre5.Text = "" : Nbre6.Text = "" : Nbre7.Text = ""
        Reponse.Text = "" : Reponse2.Text = ""

        ' Index 1 is the two-equation system. The six coefficients a, b, c, a1, b1 and c1 go into
        ' Nbre1 to Nbre6, and the seventh box is disabled.
        If Choix.SelectedIndex = 1 Then
            Enoncer.Text = "Donner les valeurs du système"
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = True : Nbre4.Enabled = True
            Nbre5.Enabled = True : Nbre6.Enabled = True : Nbre7.Enabled = False
            ' The sub-choice list is disabled for the system, and both formula images and the
            ' figure are hidden.
            ValeurACalculer.Enabled = False : ImageFormule.Visible = False : ImageFormule2.Visible = False
            Figure.Visible = False : Reponse2.Visible = False

            Entree1.Text = "valeur de a" : Entree2.Text = "valeur de b" : Entree3.Text = "valeur de c" : Entree4.Text = "valeur de a1" : Entree5.Text = "valeur de b1" : Entree6.Text = "valeur de c1" : Entree7.Text = ""

            ' The system panel and its two equation labels are shown only for index 1. The Else
            ' below hides them for every other index, including 0.
            Systeme.Visible = True : equa1.Visible = True : equa2.Visible = True
            Acollade.Visible = True : S1.Visible = True : S2.Visible = True
            S1.Text = "ax + by +  c = 0" : S2.Text = "a1x + b1y +  c1 = 0"
        Else
            Systeme.Visible = False : equa1.Visible = False : equa2.Visible = False
            Acollade.Visible = False : S1.Visible = False : S2.Visible = False

            ' Reponse2 is hidden only for the system, so every other topic shows the second answer
            ' box.
            Reponse2.Visible = True
        End If

        ' Index 2, the Pythagoras topic, takes four lengths (BC, AC, AB and AD) in Nbre1 to Nbre4.
        ' It offers the sides and the cosines, sines and tangents of angles B and C as targets.
        If Choix.SelectedIndex = 2 Then
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = True : Nbre4.Enabled = True : Nbre5.Enabled = False : Nbre6.Enabled = False : Nbre7.Enabled = False
            ' The list is cleared before refilling so entries from the previous topic never mix
            ' in. Position 0 holds the "Valeur à calculer" prompt in every topic's list, so the
            ' real targets start at position 1.
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer")
            ValeurACalculer.Items.Add("BC") : ValeurACalculer.Items.Add("AC") : ValeurACalculer.Items.Add("AB") : ValeurACalculer.Items.Add("AD")
            ValeurACalculer.Items.Add("Cos(B)") : ValeurACalculer.Items.Add("Cos(C)")
            ValeurACalculer.Items.Add("Sin(B)") : ValeurACalculer.Items.Add("Sin(C)")
            ValeurACalculer.Items.Add("Tan(B)") : ValeurACalculer.Items.Add("Tan(C)")

            Enoncer.Text = "Donne les dimensions nécessaires"
            ' Row 11 of ListView1 must exist, so the first file needs at least 12 lines. Otherwise
            ' indexing Items throws after Figure has already been made visible.
            Figure.Visible = True : RemplacerImage(Figure, ListView1.Items(11).SubItems(0).Text)
            Entree1.Text = "BC" : Entree2.Text = "AC" : Entree3.Text = "AB" : Entree4.Text = "AD" : Entree5.Text = "" : Entree6.Text = "" : Entree7.Text = ""

        End If

        ' Index 3, the Thalès topic, enables six boxes for AC, MN, BC, BN, BA and BM. For each
        ' unknown, the list names which known side the calculation uses.
        If Choix.SelectedIndex = 3 Then
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = True : Nbre4.Enabled = True : Nbre5.Enabled = True : Nbre6.Enabled = True : Nbre7.Enabled = False
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer")
            ValeurACalculer.Items.Add("Calcul de AC avec le côté BC") : ValeurACalculer.Items.Add("Calcul de AC avec le côté BA")
            ValeurACalculer.Items.Add("Calcul de MN avec le côté BC") : ValeurACalculer.Items.Add("Calcul de MN avec le côté BA")
            ValeurACalculer.Items.Add("Calcul de BC avec le côté AC") : ValeurACalculer.Items.Add("Calcul de BC avec le côté BA")
            ValeurACalculer.Items.Add("Calcul de BN avec le côté AC") : ValeurACalculer.Items.Add("Calcul de BN avec le côté BA")
            ValeurACalculer.Items.Add("Calcul de BA avec le côté AC") : ValeurACalculer.Items.Add("Calcul de BA avec le côté BC")
            ValeurACalculer.Items.Add("Calcul de BM avec le côté AC") : ValeurACalculer.Items.Add("Calcul de BM avec le côté BC")
            Entree1.Text = "AC" : Entree2.Text = "MN" : Entree3.Text = "BC" : Entree4.Text = "BN" : Entree5.Text = "BA" : Entree6.Text = "BM" : Entree7.Text = ""
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' Unlike the other figure lookups, this reads the second field, SubItems(1), of row
            ' 13. That line of the first file therefore needs at least two pipe-separated fields.
            Figure.Visible = True : RemplacerImage(Figure, ListView1.Items(13).SubItems(1).Text)

        End If

        ' Indexes 4 to 6 need only two numbers and no sub-choice. The list is disabled but not
        ' cleared, so it keeps the previous topic's entries greyed out.
        If Choix.SelectedIndex = 4 Then
            Figure.Visible = False : ValeurACalculer.Enabled = False
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = False : Nbre4.Enabled = False : Nbre5.Enabled = False : Nbre6.Enabled = False : Nbre7.Enabled = False
            Entree1.Text = "Nombre 1" : Entree2.Text = "Nombre 2" : Entree3.Text = "" : Entree4.Text = "" : Entree5.Text = "" : Entree6.Text = "" : Entree7.Text = ""
        End If

        If Choix.SelectedIndex = 5 Then
            Figure.Visible = False : ValeurACalculer.Enabled = False
            Reponse.Text = "" : Reponse2.Text = ""
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = False : Nbre4.Enabled = False : Nbre5.Enabled = False : Nbre6.Enabled = False : Nbre7.Enabled = False
            Entree1.Text = "Nombre 1" : Entree2.Text = "Nombre 2" : Entree3.Text = "" : Entree4.Text = "" : Entree5.Text = "" : Entree6.Text = "" : Entree7.Text = ""
        End If

        ' Index 6 uses the same two-number layout as indexes 4 and 5.
        If Choix.SelectedIndex = 6 Then
            Figure.Visible = False : ValeurACalculer.Enabled = False
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = False : Nbre4.Enabled = False : Nbre5.Enabled = False : Nbre6.Enabled = False : Nbre7.Enabled = False
            Entree1.Text = "Nombre 1" : Entree2.Text = "Nombre 2" : Entree3.Text = "" : Entree4.Text = "" : Entree5.Text = "" : Entree6.Text = "" : Entree7.Text = ""
        End If

        ' Index 7 (division) adds a sub-choice between a result with three decimal places and a
        ' quotient with remainder. Unlike indexes 4 to 6, it enables the list.
        If Choix.SelectedIndex = 7 Then
            Figure.Visible = False
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = False : Nbre4.Enabled = False : Nbre5.Enabled = False : Nbre6.Enabled = False : Nbre7.Enabled = False
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer")
            ValeurACalculer.Items.Add("Division avec trois chiffres après la virgule")
            ValeurACalculer.Items.Add("Division avec reste")
            Entree1.Text = "Nombre 1" : Entree2.Text = "Nombre 2" : Entree3.Text = "" : Entree4.Text = "" : Entree5.Text = "" : Entree6.Text = "" : Entree7.Text = ""
        End If

        ' Index 8 offers the four operations as sub-choices on two numbers.
        If Choix.SelectedIndex = 8 Then
            Figure.Visible = False
            Nbre1.Enabled = True : Nbre2.Enabled = True : Nbre3.Enabled = False : Nbre4.Enabled = False : Nbre5.Enabled = False : Nbre6.Enabled = False : Nbre7.Enabled = False
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer")
            ValeurACalculer.Items.Add("Addition") : ValeurACalculer.Items.Add("Soustraction") : ValeurACalculer.Items.Add("Multiplication") : ValeurACalculer.Items.Add("Division")

            Entree1.Text = "Nombre 1" : Entree2.Text = "Nombre 2" : Entree3.Text = "" : Entree4.Text = "" : Entree5.Text = "" : Entree6.Text = "" : Entree7.Text = ""
        End If

        ' Indexes 9 to 14 set only the sub-choice list and their own panels. The enabled boxes and
        ' Entree labels stay as the previous topic left them.
        If Choix.SelectedIndex = 9 Then 'nbre décimaux
            Figure.Visible = False
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Partie entière et décimale")
            ValeurACalculer.Items.Add("Comparaison")
        End If

        'ALGEBRE********************************************************************
        If Choix.SelectedIndex = 10 Then
            ' Index 10, the equations topic, lists six equation forms after the prompt, from ax =
            ' b up to (ax + b)² = 0.
            Figure.Visible = False
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True    'Equations
            ValeurACalculer.Items.Add("Valeur à calculer")
            ValeurACalculer.Items.Add("Equation de type ax = b") : ValeurACalculer.Items.Add("Equation de type ax + b = 0")
            ValeurACalculer.Items.Add("Equation de type ax + b = c")
            ValeurACalculer.Items.Add("Equation de type ax + b = cx + d") : ValeurACalculer.Items.Add("Equation de type (ax + b)(cx + d) = 0")
            ValeurACalculer.Items.Add("Equation de type (ax + b)² = 0")
        End If

        If Choix.SelectedIndex = 11 Then
            'Inéquations
            Figure.Visible = False
            ' Index 11 lists sixteen inequality forms after the prompt, covering x, ax, ax + b and
            ' ax + b against cx + d.
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer")
            ValeurACalculer.Items.Add("Inéquation de type x < a") : ValeurACalculer.Items.Add("Inéquation de type x ≤ a")
            ValeurACalculer.Items.Add("Equation de type x > a") : ValeurACalculer.Items.Add("Equation de type x ≥ a")
            ValeurACalculer.Items.Add("Inéquation de type ax < b") : ValeurACalculer.Items.Add("Inéquation de type ax ≤ b")
            ValeurACalculer.Items.Add("Inéquation de type ax > b") : ValeurACalculer.Items.Add("Inéquation de type ax ≥ b")
            ValeurACalculer.Items.Add("Inéquation de type ax + b < c") : ValeurACalculer.Items.Add("Inéquation de type ax + b ≤ c")
            ValeurACalculer.Items.Add("Inéquation de type ax + b > c") : ValeurACalculer.Items.Add("Inéquation de type ax + b ≥ c")
            ValeurACalculer.Items.Add("Inéquation de type ax + b > cx + d") : ValeurACalculer.Items.Add("Inéquation de type ax + b ≥ cx + d")
            ValeurACalculer.Items.Add("Inéquation de type ax + b < cx + d") : ValeurACalculer.Items.Add("Inéquation de type ax + b ≤ cx + d")

        End If
        ' Index 12 shows the Fraction panel. The Else hides it for every other index, so the panel
        ' is visible only while this topic is selected.
        If Choix.SelectedIndex = 12 Then 'Fractions
            Figure.Visible = False : Fraction.Visible = True
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Simplification") : ValeurACalculer.Items.Add("Réduire au même dénominateur")
            ValeurACalculer.Items.Add("Comparaison")
            ValeurACalculer.Items.Add("Addition") : ValeurACalculer.Items.Add("Soustraction")
            ValeurACalculer.Items.Add("Multiplication") : ValeurACalculer.Items.Add("Division")
        Else
            Fraction.Visible = False
        End If

        ' The RacineCarre panel follows the same pattern at index 13, and the listed operations
        ' work on expressions of the form a√b.
        If Choix.SelectedIndex = 13 Then 'Racine Carre
            Figure.Visible = False : RacineCarre.Visible = True
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul de racine")
            ValeurACalculer.Items.Add("Comparaison de a√b et c√d") : ValeurACalculer.Items.Add("Addition de a√b + c√d")
            ValeurACalculer.Items.Add("Soustraction de a√b - c√d") : ValeurACalculer.Items.Add("Multiplication de a√b x c√d")
            ValeurACalculer.Items.Add("Division de a√b : c√d") : ValeurACalculer.Items.Add("Conjugué de a√b + c√d")
            ValeurACalculer.Items.Add("Ecriture sans √ au dénominateur")
            ValeurACalculer.Items.Add("Factorisation de x² - a")
        Else
            RacineCarre.Visible = False
        End If

        ' Index 14 shows the Puissances panel under the same If/Else pattern.
        If Choix.SelectedIndex = 14 Then 'Puissance
            Figure.Visible = False : Puissances.Visible = True
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul de puissance")
            ValeurACalculer.Items.Add("Addition")
            ValeurACalculer.Items.Add("Soustraction") : ValeurACalculer.Items.Add("Multiplication")
            ValeurACalculer.Items.Add("Division")
        Else
            Puissances.Visible = False
        End If

        'Figures************************************************************
        If Choix.SelectedIndex = 15 Then 'Carré
            ' Indexes 15 to 27 are the figures. Each one refills the list, sets the prompt text
            ' and shows row (index − 15) of ListView2 as the figure; for example, index 18
            ' (circle) reads row 3. These blocks leave the number boxes and Entree labels
            ' untouched.
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du périmètre") : ValeurACalculer.Items.Add("Calcul de la surface ou aire") : ValeurACalculer.Items.Add("Calcul du côté")
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' Row 0 of ListView2 holds the square's figure, and SubItems(0) is the row text, the
            ' first field of that line.
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(0).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 16 Then 'Triangle
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du périmètre") : ValeurACalculer.Items.Add("Calcul de la surface ou aire") : ValeurACalculer.Items.Add("Calcul d'un côté") : ValeurACalculer.Items.Add("Calcul du côté de base") : ValeurACalculer.Items.Add("Calcul de la hauteur")
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' The triangle at index 16 reads row 1.
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(1).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 17 Then 'Rectangle
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du périmètre") : ValeurACalculer.Items.Add("Calcul de la surface ou aire") : ValeurACalculer.Items.Add("Calcul de la longueur avec le périmètre") : ValeurACalculer.Items.Add("Calcul de la longueur avec la surface") : ValeurACalculer.Items.Add("Calcul de la largeur avec le périmètre") : ValeurACalculer.Items.Add("Calcul de la largeur avec la surface")
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' The rectangle at index 17 reads row 2.
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(2).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 18 Then 'Cercle
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du périmètre") : ValeurACalculer.Items.Add("Calcul de la surface ou aire") : ValeurACalculer.Items.Add("Calcul du diamètre avec le rayon") : ValeurACalculer.Items.Add("Calcul du diamètre avec le périmètre") : ValeurACalculer.Items.Add("Calcul du rayon avec le diamètre") : ValeurACalculer.Items.Add("Calcul du rayon avec la surface")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(3).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 19 Then 'Trapère
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du périmètre") : ValeurACalculer.Items.Add("Calcul de la surface ou aire") : ValeurACalculer.Items.Add("Calcul de la hauteur") : ValeurACalculer.Items.Add("Calcul de la grande base") : ValeurACalculer.Items.Add("Calcul de la petite base")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(4).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 20 Then 'Losange
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du périmètre") : ValeurACalculer.Items.Add("Calcul de la surface ou aire") : ValeurACalculer.Items.Add("Calcul du côté") : ValeurACalculer.Items.Add("Calcul de la grande diagonale") : ValeurACalculer.Items.Add("Calcul de la petite diagonale")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(5).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 21 Then 'Pavé
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume") : ValeurACalculer.Items.Add("Calcul de la hauteur") : ValeurACalculer.Items.Add("Calcul de la longueur de base") : ValeurACalculer.Items.Add("Calcul de la largeur de base")
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' The pavé at index 21 reads row 6 and offers its volume and each dimension as
            ' targets.
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(6).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 22 Then 'Cube
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume")
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' The cube offers only the volume.
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(7).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 23 Then 'Cylindre
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume") : ValeurACalculer.Items.Add("Calcul de la hauteur") : ValeurACalculer.Items.Add("Calcul du rayon de base")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(8).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 24 Then 'Prisme
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume") : ValeurACalculer.Items.Add("Calcul de la hauteur") : ValeurACalculer.Items.Add("Calcul de l'aire de base")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(9).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 25 Then 'Cône
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume") : ValeurACalculer.Items.Add("Calcul de la hauteur") : ValeurACalculer.Items.Add("Calcul du rayon de base")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(10).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 26 Then 'Pyramide
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume") : ValeurACalculer.Items.Add("Calcul de la hauteur") : ValeurACalculer.Items.Add("Calcul de l'aire de base")
            Enoncer.Text = "Donne les dimensions nécessaires"
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(11).SubItems(0).Text)
        End If

        If Choix.SelectedIndex = 27 Then 'Sphere
            ValeurACalculer.Items.Clear() : ValeurACalculer.Enabled = True
            ValeurACalculer.Items.Add("Valeur à calculer") : ValeurACalculer.Items.Add("Calcul du volume")
            Enoncer.Text = "Donne les dimensions nécessaires"
            ' The sphere at index 27 reads row 12, the highest row the handler uses, so the second
            ' file needs at least 13 lines.
            Figure.Visible = True : RemplacerImage(Figure, ListView2.Items(12).SubItems(0).Text)
        End If
    End Sub

End Class
