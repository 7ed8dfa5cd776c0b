''' <summary>
''' Serves as a subject menu. On load it reads a pipe-separated text file into ListView1, stops the
''' media player on InterfaceGenerale, plays a sound whose path comes from one of the loaded rows,
''' and fills a series of list boxes with topic titles. Each list box has a SelectedIndexChanged
''' handler that turns the selected position into one target and sets that target's Visible to True.
''' Because of this, the order of the Add calls in Load must match the index tests in the handlers,
''' and index 0 of every list is a heading that opens nothing. Button handlers either show one
''' exercise on top of this form, or show a preparation target and hide this form.
''' </summary>
Public Class InterfaceSecondaire
    ''' <summary>
    ''' Prefix joined in front of the relative data paths in the field initializer and in Load. If
    ''' it is Nothing, Visual Basic string concatenation treats it as empty, so the resulting path
    ''' starts with a backslash and resolves against the root of the current drive.
    ''' </summary>
    Dim chemin As String
    ''' <summary>
    ''' Field initializers run when the instance is constructed, before Load, so this keeps the
    ''' value chemin had at that moment and does not change if chemin changes later. Fill_TreeView
    ''' uses it only when it is given a zero-length path.
    ''' </summary>
    Dim textfile1 As String = chemin + "\SYVEBEX\Questionnaire\FichierSon.txt"
    ''' <summary>
    ''' item1 receives the row that Load picks at random.
    ''' </summary>
    Dim item1, item2 As ListViewItem
    ''' <summary>
    ''' Random row index computed in Load, from 0 up to the row count minus one.
    ''' </summary>
    Dim i As Integer

    Private Sub InterfaceSecondaire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title bar shows the assembly name, not a fixed caption.
        Me.Text = My.Application.Info.AssemblyName
        ' Load always passes an explicit path, so neither the optional default nor the textfile1
        ' fallback in Fill_TreeView applies to this call.
        Dim bSon As Boolean = Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\FichierSon.txt")
        ' Seeds Rnd from the system timer, so each run picks a different row.
        Randomize()
        ' This runs whether or not the file loaded, so any playback on the other form stops before
        ' this form plays its own sound.
        InterfaceGenerale.AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' The sound block runs only when Fill_TreeView finished without an exception. If the file
        ' could not be opened, ListView1 stays empty and the block is skipped.
        If bSon Then
            i = ListView1.Items.Count
            ' Rnd returns a value in [0, 1), and multiplying by the count then truncating with Int
            ' gives 0 to count−1. For example, with 12 rows, Rnd 0.5 gives 6 and Rnd 0.99 gives
            ' 11. Adding 0 does not change the range.
            i = Int(i * (Rnd() + 0))
            ' Items.Item throws when the index is out of range, so this line needs ListView1 to
            ' hold at least one row.
            item1 = ListView1.Items.Item(i)
            ' SubItems(0) is the item's own text, so the first column of row index 9 is used as
            ' the sound file path, and the file needs at least ten rows. SoundPlayer.Play plays on
            ' a separate thread, so Load carries on filling the lists while the sound plays.
            Dim sonMusic1 As New System.Media.SoundPlayer("" + ListView1.Items.Item(9).SubItems(0).Text + "")
            sonMusic1.Play()
        End If

        ' The position of each Add is the index tested in Maths65_SelectedIndexChanged. Entry 0 is
        ' the heading, "Les fractions" is 1 and "Les nombres décimaux" is 11. Inserting or
        ' reordering entries shifts every later index, so the handler must be changed to match.
        Maths65.Items.Add("Les Mathématiques")
        Maths65.Items.Add("Les fractions")
        Maths65.Items.Add("La Multiplication")
        Maths65.Items.Add("La Division")
        Maths65.Items.Add("Ecriture des nombres")
        Maths65.Items.Add("La Conversion")
        Maths65.Items.Add("Les triangles")
        Maths65.Items.Add("Le rectangle")
        Maths65.Items.Add("Le cercle")
        Maths65.Items.Add("Le carré")
        Maths65.Items.Add("Le losange")
        Maths65.Items.Add("Les nombres décimaux")

        ' Pairs with DevoirsMaths65_SelectedIndexChanged the same way: 0 is the heading, then 1 is
        ' "La Conversion" and 10 is symmetry about a line.
        DevoirsMaths65.Items.Add("Devoirs de Mathématiques")
        DevoirsMaths65.Items.Add("La Conversion")
        DevoirsMaths65.Items.Add("Les Nombres décimaux")
        DevoirsMaths65.Items.Add("Le Carré")
        DevoirsMaths65.Items.Add("Le Rectangle")
        DevoirsMaths65.Items.Add("Le Cercle")
        DevoirsMaths65.Items.Add("Le Triangle")
        DevoirsMaths65.Items.Add("Les angles")
        DevoirsMaths65.Items.Add("La symétrie par rapport à un point")
        DevoirsMaths65.Items.Add("Les droites et segments")
        DevoirsMaths65.Items.Add("La symétrie par rapport à une droite")

        ' Entries 1 to 12 pair with the Maths43 handler. For example, 11 (coordinates and line
        ' equations) opens C1InterfaceRepere and 12 (fractions) opens C1Fraction.
        Maths43.Items.Add("Les Mathématiques")
        Maths43.Items.Add("Les équations")
        Maths43.Items.Add("Les nombres relatifs")
        Maths43.Items.Add("Les puissances")
        Maths43.Items.Add("Les racines carrées")
        Maths43.Items.Add("La factorisation")
        Maths43.Items.Add("Dévlopper réduire")
        Maths43.Items.Add("Calcule littéral")
        Maths43.Items.Add("Propriété de Thalès")
        Maths43.Items.Add("Triangle rectangle-Trigonométrie")
        Maths43.Items.Add("Système d'équations")
        Maths43.Items.Add("Coordonnées et équations de droites")
        Maths43.Items.Add("Les fractions")


        ' Index 0 "PCT" is the heading; entries 1 to 3 match the tests in
        ' PCT43_SelectedIndexChanged.
        PCT43.Items.Add("PCT")
        PCT43.Items.Add("Généralités")
        PCT43.Items.Add("Exercices")
        PCT43.Items.Add("Poids d'un corps")


        ' Entries 1 to 4 match the tests in DevoirsMaths43_SelectedIndexChanged, after the heading
        ' at 0.
        DevoirsMaths43.Items.Add("Devoirs de Mathématiques")
        DevoirsMaths43.Items.Add("Les Nombres relatifs")
        DevoirsMaths43.Items.Add("Calcul littéral")
        DevoirsMaths43.Items.Add("Développer - réduire")
        DevoirsMaths43.Items.Add("La factorisation")

        DevoirsFrancais65.Items.Add("Devoirs de français")
        DevoirsFrancais65.Items.Add("Les articles et le genre")
        DevoirsFrancais65.Items.Add("Antonyme-Synonyme-Homonyme")
        DevoirsFrancais65.Items.Add("Le pluriel des noms")
        DevoirsFrancais65.Items.Add("Les pronoms")
        DevoirsFrancais65.Items.Add("Le présent simple de l'indicatif")
        DevoirsFrancais65.Items.Add("Le futur simple de l'indicatif")
        DevoirsFrancais65.Items.Add("L'imparfait de l'indicatif")
        DevoirsFrancais65.Items.Add("Le passé simple de l'indicatif")
        DevoirsFrancais65.Items.Add("Le passé composé de l'indicatif")
        DevoirsFrancais65.Items.Add("Les verbes")
        DevoirsFrancais65.Items.Add("Les accords")
        DevoirsFrancais65.Items.Add("L'analyse grammaticale")
        DevoirsFrancais65.Items.Add("L'orthographe des adverbes")

        ' Six topics follow the heading, and they line up with indexes 1 to 6 in
        ' DevoirsAnglais65_SelectedIndexChanged.
        DevoirsAnglais65.Items.Add("Devoirs d'anglais")
        DevoirsAnglais65.Items.Add("Articles")
        DevoirsAnglais65.Items.Add("Antonyms")
        DevoirsAnglais65.Items.Add("Homonyms")
        DevoirsAnglais65.Items.Add("Present tense")
        DevoirsAnglais65.Items.Add("Past tense")
        DevoirsAnglais65.Items.Add("Past participle")

        ' The seventeen topics sit at indexes 1 to 17. For example, "Systèmes d'équations" is at 9
        ' and opens C2Systeme3Equation, and "Matrice" at 17 opens C2Matrice.
        MathsSecondaire.Items.Add("Les Mathématiques")
        MathsSecondaire.Items.Add("Polynôme de 2nd degré")
        MathsSecondaire.Items.Add("Les fonctions")
        MathsSecondaire.Items.Add("Les limites")
        MathsSecondaire.Items.Add("Les dérivées")
        MathsSecondaire.Items.Add("Etude de fonction")
        MathsSecondaire.Items.Add("Trigonométrie")
        MathsSecondaire.Items.Add("Suites numériques")
        MathsSecondaire.Items.Add("Statistiques")
        MathsSecondaire.Items.Add("Systèmes d'équations")
        MathsSecondaire.Items.Add("Barycentres")
        MathsSecondaire.Items.Add("Dénombrement")
        MathsSecondaire.Items.Add("Recurrence")
        MathsSecondaire.Items.Add("Logarithme")
        MathsSecondaire.Items.Add("Exponentielle")
        MathsSecondaire.Items.Add("Intégrales-Primitives")
        MathsSecondaire.Items.Add("Complexes")
        MathsSecondaire.Items.Add("Matrice")

        ' Each of the remaining lists starts with its subject heading at index 0. The handlers act
        ' on index 1, and also on index 2 for the physics list.
        PhysiqueSecondaire.Items.Add("Physique")
        PhysiqueSecondaire.Items.Add("Les lentilles")
        PhysiqueSecondaire.Items.Add("Physique 1")


        PhiloSecondaire.Items.Add("Philosophie")
        PhiloSecondaire.Items.Add("Citation")


        Francais21.Items.Add("Français")
        Francais21.Items.Add("Figures de style")

        SVTSecondaire.Items.Add("SVT")
        SVTSecondaire.Items.Add("SVT 1")

        ChimieSecondaire.Items.Add("Chimie")
        ChimieSecondaire.Items.Add("Chimie 1")
    End Sub

    ''' <summary>
    ''' Appends one ListView1 row per line of a text file, splitting columns at the pipe character.
    ''' It returns True when reading finishes without an exception. Any exception, such as a file
    ''' that cannot be opened, is caught and discarded, and the result is False. Rows are added
    ''' without clearing the list first, so a second call adds the file's rows again.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sArrData() As String
        Dim myArr As New ArrayList
        Dim bOK As Boolean = False

        Try
            Dim strcommande As String = ""
            ' An empty path falls back to textfile1. In Visual Basic, Len of Nothing is also 0, so
            ' Nothing falls back too.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten here, so whatever the caller passes, the split
            ' always uses the pipe.
            sSeperator = "|"
            ' The StreamReader constructor throws when the file cannot be opened. That exception
            ' goes to the Catch, so bOK stays False and no rows are added.
            Dim SR As New IO.StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection shows each field in its own
                ' column and selects whole rows.
                Me.ListView1.View = View.Details
                Me.ListView1.GridLines = True
                Me.ListView1.FullRowSelect = True
                Do
                    ' ReadLine returns Nothing at the end of the stream. The check below skips
                    ' adding that value, and the loop condition then ends the loop. An empty line
                    ' is "" and still becomes a row with empty text.
                    strcommande = SR.ReadLine
                    If Not strcommande Is Nothing Then
                        ' For example, the line "a.wav|Titre" gives {"a.wav", "Titre"}. The
                        ' ListViewItem constructor takes the first element as Text and the rest as
                        ' subitems, so the columns follow the field order.
                        sArrData = strcommande.Split(sSeperator)
                        Dim item As New ListViewItem(sArrData)
                        Me.ListView1.Items.Add(item)
                    End If
                Loop Until strcommande Is Nothing
                SR.Close()
            End If

            ' This line is reached only after the read finished with no exception.
            bOK = True

        Catch ex As Exception

        End Try

        Return bOK
    End Function

    ''' <summary>
    ''' Each index has its own If test. SelectedIndex −1 (no selection) or 0 (the heading) matches
    ''' none of them. SelectedIndexChanged fires only when the index changes, so choosing the same
    ''' topic again does not run this handler; another entry must be picked first. Nothing here
    ''' hides the target once it is shown.
    ''' </summary>
    Private Sub Maths65_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maths65.SelectedIndexChanged
        If Maths65.SelectedIndex = 1 Then
            JeuxPFFraction.Visible = True
        End If

        If Maths65.SelectedIndex = 2 Then
            JeuxPFMultiplication.Visible = True
        End If

        If Maths65.SelectedIndex = 3 Then
            JeuxPFDivision.Visible = True
        End If

        If Maths65.SelectedIndex = 4 Then
            JeuxPFNombre.Visible = True
        End If

        If Maths65.SelectedIndex = 5 Then
            JeuxPFConversion.Visible = True
        End If

        If Maths65.SelectedIndex = 6 Then
            JeuxPFTriangle.Visible = True
        End If

        If Maths65.SelectedIndex = 7 Then
            JeuxPFRectangle.Visible = True
        End If

        If Maths65.SelectedIndex = 8 Then
            JeuxPFCercle.Visible = True
        End If

        If Maths65.SelectedIndex = 9 Then
            JeuxPFCarre.Visible = True
        End If

        If Maths65.SelectedIndex = 10 Then
            JeuxPFLosange.Visible = True
        End If

        If Maths65.SelectedIndex = 11 Then
            JeuxPFDecimaux.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Indexes 1 to 10 follow the Add order in Load, ending with the symmetry-about-a-line topic,
    ''' which opens C1DevoirSymetrieDroite.
    ''' </summary>
    Private Sub DevoirsMaths65_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DevoirsMaths65.SelectedIndexChanged
        If DevoirsMaths65.SelectedIndex = 1 Then
            C1DevoirConversion.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 2 Then
            C1DevoirDecimaux.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 3 Then
            C1DevoirCarre.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 4 Then
            C1DevoirRectangle.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 5 Then
            C1DevoirCercle.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 6 Then
            C1DevoirTriangle.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 7 Then
            C1DevoirAngle.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 8 Then
            C1DevoirSymetriePoint.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 9 Then
            C1DevoirDroiteSegment.Visible = True
        End If

        If DevoirsMaths65.SelectedIndex = 10 Then
            C1DevoirSymetrieDroite.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Shows the exercise while this form stays visible.
    ''' </summary>
    Private Sub BtnExoAnglais1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExoAnglais1.Click
        Cycle1ExoAnglais1.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Cycle1ExoAnglais2.Visible = True
    End Sub

    ''' <summary>
    ''' Indexes 1 to 12 follow the Add order in Load. For example, 6 ("Dévlopper réduire") opens
    ''' C1Develop and 7 ("Calcule littéral") opens C1CalculeLitteral.
    ''' </summary>
    Private Sub Maths43_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maths43.SelectedIndexChanged
        If Maths43.SelectedIndex = 1 Then
            C1Equation.Visible = True
        End If

        If Maths43.SelectedIndex = 2 Then
            C1NbRelatif.Visible = True
        End If

        If Maths43.SelectedIndex = 3 Then
            C1Puissance.Visible = True
        End If

        If Maths43.SelectedIndex = 4 Then
            C1RacineCarre.Visible = True
        End If

        If Maths43.SelectedIndex = 5 Then
            C1Facto.Visible = True
        End If

        If Maths43.SelectedIndex = 6 Then
            C1Develop.Visible = True
        End If

        If Maths43.SelectedIndex = 7 Then
            C1CalculeLitteral.Visible = True
        End If

        If Maths43.SelectedIndex = 8 Then
            C1ProprieteThales.Visible = True
        End If

        If Maths43.SelectedIndex = 9 Then
            C1TriangleRectangleTrigo.Visible = True
        End If

        If Maths43.SelectedIndex = 10 Then
            C1SystemeEquation.Visible = True
        End If

        If Maths43.SelectedIndex = 11 Then
            C1InterfaceRepere.Visible = True
        End If
        If Maths43.SelectedIndex = 12 Then
            C1Fraction.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only indexes 1 to 4 are tested, matching the four topics added after the heading.
    ''' </summary>
    Private Sub DevoirsMaths43_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DevoirsMaths43.SelectedIndexChanged
        If DevoirsMaths43.SelectedIndex = 1 Then
            C1DevoirNbreRelatif.Visible = True
        End If
        If DevoirsMaths43.SelectedIndex = 2 Then
            C1DevoirCalculLitte.Visible = True
        End If
        If DevoirsMaths43.SelectedIndex = 3 Then
            C1DevoirDevelop.Visible = True
        End If
        If DevoirsMaths43.SelectedIndex = 4 Then
            C1DevoirFacto.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Indexes 1 to 13 follow the Add order in Load.
    ''' </summary>
    Private Sub DevoirsFrancais65_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DevoirsFrancais65.SelectedIndexChanged
        If DevoirsFrancais65.SelectedIndex = 1 Then
            C1DevoirArticleGenre.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 2 Then
            C1DevoirAntoSynoHomo.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 3 Then
            C1DevoirPluriel.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 4 Then
            C1DevoirPronom.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 5 Then
            C1DevoirPresentSimpleIndicatif.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 6 Then
            C1DevoirFuturSimpleIndicatif.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 7 Then
            C1DevoirImparfaitSimpleIndicatif.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 8 Then
            C1DevoirPasseSimpleIndicatif.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 9 Then
            C1DevoirPasseComposeIndicatif.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 10 Then
            C1DevoirVerbe.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 11 Then
            C1DevoirAccord.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 12 Then
            C1DevoirAnalyseGrammaticale.Visible = True
        End If

        If DevoirsFrancais65.SelectedIndex = 13 Then
            C1DevoirOrthographeAdverbe.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Index 4 ("Present tense") opens C1DevoirPresent.
    ''' </summary>
    Private Sub DevoirsAnglais65_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DevoirsAnglais65.SelectedIndexChanged
        If DevoirsAnglais65.SelectedIndex = 1 Then
            C1DevoirArticle.Visible = True
        End If

        If DevoirsAnglais65.SelectedIndex = 2 Then
            C1DevoirAntonym.Visible = True
        End If

        If DevoirsAnglais65.SelectedIndex = 3 Then
            C1DevoirHomonym.Visible = True
        End If

        If DevoirsAnglais65.SelectedIndex = 4 Then
            C1DevoirPresent.Visible = True
        End If

        If DevoirsAnglais65.SelectedIndex = 5 Then
            C1DevoirPastTense.Visible = True
        End If

        If DevoirsAnglais65.SelectedIndex = 6 Then
            C1DevoirPastParticiple.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Shows the target on top without hiding this form, the same as the other single-exercise
    ''' buttons below.
    ''' </summary>
    Private Sub BtnFrancaisAnglais_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFrancaisAnglais.Click

        C1DevoirFrancaisAnglais.Visible = True
    End Sub

    Private Sub BtnAnglaisFrancais_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnglaisFrancais.Click

        C1DevoirAnglaisFrancais.Visible = True
    End Sub

    Private Sub BtnCultureGenerale1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCultureGenerale1.Click
        C1DevoirCultureGenerale.Visible = True
    End Sub

    Private Sub BtnTicN1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTicN1.Click
        C1DevoirTIC.Visible = True
    End Sub

    ''' <summary>
    ''' Shows DevoirQuestionnaireC1; this form stays visible.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        DevoirQuestionnaireC1.Visible = True
    End Sub

    ''' <summary>
    ''' Shows C1DefPct, the same target that PCT43 index 1 shows.
    ''' </summary>
    Private Sub BtnDefPct_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1DefPct.Visible = True
    End Sub

    Private Sub BtnAllemand1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllemand1.Click
        BepcExoAllemand1.Visible = True
    End Sub

    Private Sub BtnAllemand2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAllemand2.Click
        BepcExoAllemand2.Visible = True
    End Sub

    Private Sub BtnEspagnol1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEspagnol1.Click
        BepcExoEspagnol1.Visible = True
    End Sub

    Private Sub BtnEspagnol2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEspagnol2.Click
        BepcExoEspagnol2.Visible = True
    End Sub

    Private Sub BtnBepcMaths1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BepcMathematique1.Visible = True
    End Sub

    Private Sub BtnPct_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BepcPct1.Visible = True
    End Sub

    Private Sub BtnSvt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BepcSvt2.Visible = True
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        C1RechercheDefinition.Visible = True
    End Sub

    Private Sub BtnRechercheGenerale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRechercheGenerale.Click
        RechercheGenerale.Visible = True
    End Sub


    Private Sub BtnDefHistoire_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefHistoire.Click
        BepcDefHistoire.Visible = True
    End Sub

    Private Sub BtnDefGeographie_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefGeographie.Click
        BepcDefGeographie.Visible = True
    End Sub

    Private Sub BtnDefSvt_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefSvt.Click
        BepcDefSvt.Visible = True
    End Sub

    Private Sub BtnDefEcm_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefEcm.Click
        BepcDefEcm.Visible = True
    End Sub

    Private Sub BtnDefInfo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefInfo.Click
        BepcDefInfo.Visible = True
    End Sub

    ''' <summary>
    ''' Indexes 1 to 17 follow the Add order in Load. For example, 1 ("Polynôme de 2nd degré") opens
    ''' C2_Psd and 15 ("Intégrales-Primitives") opens C2Integral.
    ''' </summary>
    Private Sub MathsSecondaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MathsSecondaire.SelectedIndexChanged
        If MathsSecondaire.SelectedIndex = 1 Then
            C2_Psd.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 2 Then
            C2Fonction.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 3 Then
            C2Limite.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 4 Then
            C2Derive.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 5 Then
            C2EtudeFonction.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 6 Then
            C2Trigo.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 7 Then
            C2Suite.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 8 Then
            C2Stat.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 9 Then
            C2Systeme3Equation.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 10 Then
            C2Barycentre.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 11 Then
            C2Denombrement.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 12 Then
            C2Recurrence.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 13 Then
            C2Logarithme.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 14 Then
            C2Expo.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 15 Then
            C2Integral.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 16 Then
            C2Complexe.Visible = True
        End If
        If MathsSecondaire.SelectedIndex = 17 Then
            C2Matrice.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Index 1 ("Les lentilles") opens C2Lentille and index 2 ("Physique 1") opens C2Physique; the
    ''' heading at 0 does nothing.
    ''' </summary>
    Private Sub PhysiqueSecondaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhysiqueSecondaire.SelectedIndexChanged
        If PhysiqueSecondaire.SelectedIndex = 1 Then
            C2Lentille.Visible = True
        End If
        If PhysiqueSecondaire.SelectedIndex = 2 Then
            C2Physique.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Only the single topic at index 1 acts; the heading at 0 opens nothing.
    ''' </summary>
    Private Sub PhiloSecondaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhiloSecondaire.SelectedIndexChanged
        If PhiloSecondaire.SelectedIndex = 1 Then
            C2Philo1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Index 1 ("Figures de style") opens C2Langue1.
    ''' </summary>
    Private Sub Francais21_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Francais21.SelectedIndexChanged
        If Francais21.SelectedIndex = 1 Then
            C2Langue1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Index 1 ("SVT 1") opens C2SVT1.
    ''' </summary>
    Private Sub SVTSecondaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SVTSecondaire.SelectedIndexChanged
        If SVTSecondaire.SelectedIndex = 1 Then
            C2SVT1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Index 1 ("Chimie 1") opens C2Chimie.
    ''' </summary>
    Private Sub ChimieSecondaire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChimieSecondaire.SelectedIndexChanged
        If ChimieSecondaire.SelectedIndex = 1 Then
            C2Chimie.Visible = True
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        C1PCT1.Visible = True
    End Sub

    ''' <summary>
    ''' Index 1 ("Généralités") opens C1DefPct, 2 ("Exercices") opens C1PCT1, and 3 opens
    ''' C1PoidsCorps.
    ''' </summary>
    Private Sub PCT43_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCT43.SelectedIndexChanged
        If PCT43.SelectedIndex = 1 Then
            C1DefPct.Visible = True
        End If
        If PCT43.SelectedIndex = 2 Then
            C1PCT1.Visible = True
        End If
        If PCT43.SelectedIndex = 3 Then
            C1PoidsCorps.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Shows PrepaBepc and hides this form instead of closing it. The instance, its lists and its
    ''' loaded rows stay as they are, and Load does not run again when the form is shown later.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        PrepaBepc.Visible = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Same pattern as Button5: show the preparation target, then hide this form.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        PrepaProbaS.Visible = True
        Me.Visible = False
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        PrepaProbaA.Visible = True
        Me.Visible = False
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        PrepaBacS.Visible = True
        Me.Visible = False
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        PrepaBacA.Visible = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Shows Exercice3eme on top; this form stays visible.
    ''' </summary>
    Private Sub BtnExercice3eme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExercice3eme.Click
        Exercice3eme.Visible = True
    End Sub

    ''' <summary>
    ''' Shows CoursInfo3eme and hides this form, like the preparation buttons above.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        CoursInfo3eme.Visible = True
        Me.Visible = False
    End Sub
End Class
