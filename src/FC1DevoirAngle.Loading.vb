' Prepares one timed angle exercise when the form loads. Load first calls the Fill_TreeView
' loaders, which turn pipe-delimited text files into ListView rows. It then reads fixed rows of
' ListView2, ListView3, ListView4 and ListView6 for the subject, lesson, timer text and figure
' image paths. Random case numbers then choose one of three exercise families (right triangle,
' general triangle, adjacent angles at vertex A), and random angles are generated. The question
' goes into OperationFait and the value it asks for, with a degree sign, into Tampon1Ok. The
' loaders must run before the fixed-index reads, or an empty ListView makes those reads throw.
Partial Public Class FC1DevoirAngle
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' AnglesA, AnglesB and AnglesC label the right-triangle figure and are shown only when Indice1
    ''' is 0; the unknown angle's box is set to an empty string.
    ''' </summary>
    Friend WithEvents AnglesB As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The "2" boxes label the general-triangle figure and are shown only when Indice1 is 1; every
    ''' angle box is hidden for the adjacent-angles case.
    ''' </summary>
    Friend WithEvents AnglesB2 As System.Windows.Forms.TextBox
    Friend WithEvents AnglesA2 As System.Windows.Forms.TextBox
    Friend WithEvents AnglesC2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Indice1 to Indice4 display the four random case numbers drawn in Load, so the chosen branch
    ''' can be seen on the form.
    ''' </summary>
    Friend WithEvents Indice1 As System.Windows.Forms.TextBox
    Friend WithEvents Indice2 As System.Windows.Forms.TextBox
    Friend WithEvents Indice3 As System.Windows.Forms.TextBox
    Friend WithEvents Indice4 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Runs the whole setup in one pass: fill the lists, read settings from fixed rows, pick and
    ''' generate an exercise, then put the widgets into the answering state.
    ''' </summary>
    Private Sub FC1DevoirAngle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = My.Application.Info.AssemblyName

        ' Each loader reads one file relative to chemin into its own ListView; a failure is
        ' swallowed and only shows up as an empty list when the rows below are indexed.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\MatiereC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\LeconC1.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\C1QuestionAngle.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\ImageDevoirC1.txt", "|")

        ' NiveauFait gets a single "Angles" entry, selected at once and disabled at the end of
        ' Load.
        NiveauFait.Items.Add("Angles")
        NiveauFait.Text = NiveauFait.Items(0)


        ' Result images, texts and the timer label start hidden, and the answer buttons start
        ' disabled, while the exercise is being built.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False

        Reponse.Enabled = False
        Reste.Visible = False

        ' Date.Now is converted to text through the current culture's date format.
        DateDuJour.Text = Date.Now
        NomUtilisateur.Text = Identification.Login.Text
        ' The fixed indexes need at least one line in MatiereC1.txt, at least ten lines in
        ' LeconC1.txt, and at least three fields on the first line of OptionResultat.txt;
        ' otherwise indexing throws inside Load.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        LessonFait.Text = ListView3.Items(9).SubItems(0).Text
        Timer1.Start()
        ' The timer label takes its starting text from the third field of the first
        ' OptionResultat.txt line, just after Timer1 starts.
        Chrono.Text = ListView4.Items(0).SubItems(2).Text

        Dim indice, nIndice1, nIndice2, nIndice3, nIndice4 As Integer

        ' Randomize seeds Rnd from the system timer so each load gives a new exercise.
        Randomize()
        ' Int(n * Rnd()) gives 0 to n-1, so nIndice1 is 0–2 (exercise family), nIndice2 0–1,
        ' nIndice3 0–2 and nIndice4 0–4 (variant within the family).
        nIndice1 = Int(3 * (Rnd() + 0))
        nIndice2 = Int(2 * (Rnd() + 0))
        nIndice3 = Int(3 * (Rnd() + 0))
        nIndice4 = Int(5 * (Rnd() + 0))

        Indice1.Text = nIndice1
        Indice2.Text = nIndice2
        Indice3.Text = nIndice3
        Indice4.Text = nIndice4

        Dim x As Double


        ' Family 0 is a right triangle with A fixed at 90°, so B and C are complementary.
        If nIndice1 = 0 Then

            AnglesA.Visible = True
            AnglesA2.Visible = False
            AnglesB.Visible = True
            AnglesB2.Visible = False
            AnglesC.Visible = True
            AnglesC2.Visible = False

            ' The first figure path (row 0 of ListView6) is loaded by file path, so a bad path
            ' throws inside Load.
            If nIndice1 = 0 And nIndice2 = 0 Then

                Figure.Image = System.Drawing.Image.FromFile("" & ListView6.Items(0).SubItems(0).Text & "")

                angleA = 90
                ' angleB is 10–79, so angleC = 90 − angleB is 11–80; for example, angleB 35 gives
                ' angleC 55 and Tampon1Ok "55°".
                angleB = Int(70 * (Rnd() + 0)) + 10
                angleC = 90 - angleB

                AnglesB.Text = angleB & "°"
                AnglesC.Text = ""

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Calculate the measurement of the angle C."
                Tampon1Ok.Text = angleC & "°"

            End If


            ' Mirror of the previous case: C is drawn in 10–79 and B is asked for; for example, C
            ' = 62 gives B = 28.
            If nIndice1 = 0 And nIndice2 = 1 Then

                Figure.Image = System.Drawing.Image.FromFile("" & ListView6.Items(0).SubItems(0).Text & "")

                angleA = 90
                angleC = Int(70 * (Rnd() + 0)) + 10
                angleB = 90 - angleC

                AnglesC.Text = angleC & "°"
                AnglesB.Text = ""

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Calculate the measurement of the angle B."
                Tampon1Ok.Text = angleB & "°"

            End If

        End If

        ' Family 1 is a general triangle using the second figure (row 1 of ListView6); nIndice3
        ' decides which of A, B or C is hidden and asked for.
        If nIndice1 = 1 Then
            AnglesA.Visible = False
            AnglesA2.Visible = True
            AnglesB.Visible = False
            AnglesB2.Visible = True
            AnglesC.Visible = False
            AnglesC2.Visible = True

            Figure.Image = System.Drawing.Image.FromFile("" & ListView6.Items(1).SubItems(0).Text & "")

            If nIndice1 = 1 And nIndice3 = 0 Then

                ' Both drawn angles are 10–59, so the third, 180 − (A + B), is 62–160 and always
                ' positive; for example, 40 and 25 give 115.
                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)

                AnglesA2.Text = angleA & "°"
                AnglesB2.Text = angleB & "°"
                AnglesC2.Text = ""

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Calculate the measurement of the angle C."
                Tampon1Ok.Text = angleC & "°"

            End If

            ' Same draw as the previous case, but B is blanked and asked for while C is shown.
            If nIndice1 = 1 And nIndice3 = 1 Then

                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)

                AnglesA2.Text = angleA & "°"
                AnglesB2.Text = ""
                AnglesC2.Text = angleC & "°"

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Calculate the measurement of the angle B."
                Tampon1Ok.Text = angleB & "°"

            End If

            ' Same draw again, with A blanked and asked for from B and C.
            If nIndice1 = 1 And nIndice3 = 2 Then

                angleA = Int(50 * (Rnd() + 0)) + 10
                angleB = Int(50 * (Rnd() + 0)) + 10
                angleC = 180 - (angleA + angleB)

                AnglesA2.Text = ""
                AnglesB2.Text = angleB & "°"
                AnglesC2.Text = angleC & "°"

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Calculate the measurement of the angle A."
                Tampon1Ok.Text = angleA & "°"

            End If
        End If

        ' Family 2 uses the third figure (row 2 of ListView6) and hides all angle boxes, because
        ' the values are given in the question text instead.
        If nIndice1 = 2 Then

            Figure.Image = System.Drawing.Image.FromFile("" & ListView6.Items(2).SubItems(0).Text & "")
            AnglesA.Visible = False
            AnglesA2.Visible = False
            AnglesB.Visible = False
            AnglesB2.Visible = False
            AnglesC.Visible = False
            AnglesC2.Visible = False
            Randomize()

            ' x, in 10–59, is the extra angle added on top of the drawn ones; in variants 0, 2 and
            ' 4 it is exactly the answer.
            x = Int(50 * (Rnd() + 0)) + 10

            If nIndice1 = 2 And nIndice4 = 0 Then

                ' The answer is BAE − BAC, which equals x; for example, BAC 30 and x 20 give BAE
                ' 50 and an answer of 20°.
                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + x
                angleCAE = angleBAE - angleBAC

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAE)."
                Tampon1Ok.Text = angleCAE & "°"

            End If

            ' Both parts are drawn in 10–59 and their sum (20–118) is asked for.
            If nIndice1 = 2 And nIndice4 = 1 Then

                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAE = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleCAE

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAE) = " & angleCAE & "°.  Calcule Mes(BAE)."
                Tampon1Ok.Text = angleBAE & "°"

            End If

            ' BAE is built as BAC + DAE + x, so the asked-for middle angle CAD works out to x; for
            ' example, 15, 25 and x 30 give BAE 70 and an answer of 30°.
            If nIndice1 = 2 And nIndice4 = 2 Then

                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleDAE = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleDAE + x
                angleCAD = angleBAE - (angleBAC + angleDAE)

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Mes(BAE) = " & angleBAE & "° ; Mes(DAE) = " & angleDAE & "° ; Mes(BAC) = " & angleBAC & "°.  Calcule Mes(CAD)."
                Tampon1Ok.Text = angleCAD & "°"

            End If

            ' Three drawn parts of 10–59 each are summed, so the answer BAE falls in 30–177.
            If nIndice1 = 2 And nIndice4 = 3 Then

                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAD = Int(50 * (Rnd() + 0)) + 10
                angleDAE = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleCAD + angleDAE

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(DAE) = " & angleDAE & "°.  Calcule Mes(BAE)."
                Tampon1Ok.Text = angleBAE & "°"

            End If

            ' BAE is built as BAC + CAD + x, so the asked-for DAE equals x.
            If nIndice1 = 2 And nIndice4 = 4 Then

                angleBAC = Int(50 * (Rnd() + 0)) + 10
                angleCAD = Int(50 * (Rnd() + 0)) + 10
                angleBAE = angleBAC + angleCAD + x
                angleDAE = angleBAE - (angleBAC + angleCAD)

                indice = Me.ListView5.Items.Count
                indice = Int(indice * (Rnd() + 0))

                OperationFait.Text = "Mes(BAC) = " & angleBAC & "° ; Mes(CAD) = " & angleCAD & "° ; Mes(BAE) = " & angleBAE & "°.  Calcule Mes(DAE)."
                Tampon1Ok.Text = angleDAE & "°"

            End If

        End If

        ' The form is put into answering mode: results are hidden, the timer label is shown,
        ' Reponse is enabled, and the level selector is locked.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        TempsFini.Visible = False
        masquer.Visible = False
        Reponse.Enabled = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Chrono.Visible = True
        NiveauFait.Enabled = False

        Reste.Visible = False

        ' Both answer fields are cleared so the new exercise starts with no previous input.
        ReponseOk.Text = ""
        Reponse.Text = ""


    End Sub

#Region "les Remplissages de TreeView à partir du fichier"

    ' Permet de lire remplir le listview avec le fichier texte
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'declaration des variables:
        ' sPath => lien vers le fichier texte

        Dim tmpLigne() As String
        Dim dArray As New ArrayList()

        Dim bRetour As Boolean = False

        Try
            Dim Monitem As ListViewItem
            Dim monfichier As System.IO.StreamReader
            Dim ligne As String


            ligne = ""

            ' An empty path falls back to textfile1; Load always passes a full path, so this
            ' fallback only matters for other callers.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            ' The separator argument is overwritten, so lines are always split on "|".
            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here, goes
            ' to the empty Catch, and the function returns False.
            monfichier = New System.IO.StreamReader(sPath) ' Ouverture du fichier spécifié par la variable path

            If System.IO.File.Exists(sPath) Then

                'Chargement du ListView
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' Each line becomes one ListViewItem whose first field is the item text and whose
                ' later fields are subitems; lines are appended after any rows already present.
                Do

                    ligne = monfichier.ReadLine()
                    'Si la ligne n'est pas un nothing (ie si ce n'est pas la fin du fichier)
                    If Not ligne Is Nothing Then
                        tmpLigne = ligne.Split(sSeperator)

                        Monitem = New ListViewItem(tmpLigne)
                        'on remplie le ListView avec la valeur de la ligne
                        ListView1.Items.Add(Monitem)

                    End If

                Loop While Not ligne Is Nothing
                'Lorsque la ligne en cours est un nothing on stoppe le processus
                monfichier.Close()
            End If

            ' True is returned only when no exception occurred; an exception skips Close, so the
            ' reader is not closed on that path.
            bRetour = True
        Catch ex As Exception
        End Try

        Return bRetour

    End Function


    ' Permet de lire remplir le listview avec le fichier texte
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'declaration des variables:
        ' sPath => lien vers le fichier texte

        Dim tmpLigne() As String
        Dim dArray As New ArrayList()

        Dim bRetour As Boolean = False

        Try
            Dim Monitem As ListViewItem
            Dim monfichier As System.IO.StreamReader
            Dim ligne As String


            ligne = ""

            If Len(sPath) = 0 Then
                ' ListView2 fills from MatiereC1.txt in Load; its first row's first field becomes
                ' MatiereFait.
                sPath = textfile2
            End If

            sSeperator = "|"
            ' As in the other loaders, a missing file throws here and leaves ListView2 empty, so
            ' the fixed index used in Load then fails.
            monfichier = New System.IO.StreamReader(sPath) ' Ouverture du fichier spécifié par la variable path

            If System.IO.File.Exists(sPath) Then

                'Chargement du ListView
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do

                    ligne = monfichier.ReadLine()
                    'Si la ligne n'est pas un nothing (ie si ce n'est pas la fin du fichier)
                    If Not ligne Is Nothing Then
                        tmpLigne = ligne.Split(sSeperator)

                        Monitem = New ListViewItem(tmpLigne)
                        'on remplie le ListView avec la valeur de la ligne
                        ListView2.Items.Add(Monitem)

                    End If

                Loop While Not ligne Is Nothing
                'Lorsque la ligne en cours est un nothing on stoppe le processus
                monfichier.Close()
            End If

            bRetour = True
        Catch ex As Exception
        End Try

        Return bRetour

    End Function


    ' Permet de lire remplir le listview avec le fichier texte
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'declaration des variables:
        ' sPath => lien vers le fichier texte

        Dim tmpLigne() As String
        Dim dArray As New ArrayList()

        Dim bRetour As Boolean = False

        Try
            Dim Monitem As ListViewItem
            Dim monfichier As System.IO.StreamReader
            Dim ligne As String


            ligne = ""

            If Len(sPath) = 0 Then
                ' ListView3 must end up with at least ten rows, because Load reads the tenth row
                ' (index 9) for LessonFait.
                sPath = textfile3
            End If

            sSeperator = "|"
            monfichier = New System.IO.StreamReader(sPath) ' Ouverture du fichier spécifié par la variable path

            If System.IO.File.Exists(sPath) Then

                'Chargement du ListView
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do

                    ligne = monfichier.ReadLine()
                    'Si la ligne n'est pas un nothing (ie si ce n'est pas la fin du fichier)
                    If Not ligne Is Nothing Then
                        ' Splitting keeps empty fields, so a line such as "a||b" gives three
                        ' columns, one of them empty.
                        tmpLigne = ligne.Split(sSeperator)

                        Monitem = New ListViewItem(tmpLigne)
                        'on remplie le ListView avec la valeur de la ligne
                        ListView3.Items.Add(Monitem)

                    End If

                Loop While Not ligne Is Nothing
                'Lorsque la ligne en cours est un nothing on stoppe le processus
                monfichier.Close()
            End If

            bRetour = True
        Catch ex As Exception
        End Try

        Return bRetour

    End Function


    ' Permet de lire remplir le listview avec le fichier texte
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'declaration des variables:
        ' sPath => lien vers le fichier texte

        Dim tmpLigne() As String
        Dim dArray As New ArrayList()

        Dim bRetour As Boolean = False

        Try
            Dim Monitem As ListViewItem
            Dim monfichier As System.IO.StreamReader
            Dim ligne As String


            ligne = ""

            If Len(sPath) = 0 Then
                ' ListView4's first row needs a third field, which Load copies into Chrono.
                sPath = textfile4
            End If

            sSeperator = "|"
            monfichier = New System.IO.StreamReader(sPath) ' Ouverture du fichier spécifié par la variable path

            If System.IO.File.Exists(sPath) Then

                'Chargement du ListView
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do

                    ligne = monfichier.ReadLine()
                    'Si la ligne n'est pas un nothing (ie si ce n'est pas la fin du fichier)
                    If Not ligne Is Nothing Then
                        ' The column positions come only from the order of fields in each line, so
                        ' reordering fields in OptionResultat.txt changes what Load reads.
                        tmpLigne = ligne.Split(sSeperator)

                        Monitem = New ListViewItem(tmpLigne)
                        'on remplie le ListView avec la valeur de la ligne
                        ListView4.Items.Add(Monitem)

                    End If

                Loop While Not ligne Is Nothing
                'Lorsque la ligne en cours est un nothing on stoppe le processus
                monfichier.Close()
            End If

            bRetour = True
        Catch ex As Exception
        End Try

        Return bRetour

    End Function

    ' Permet de lire remplir le listview avec le fichier texte
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        'declaration des variables:
        ' sPath => lien vers le fichier texte

        Dim tmpLigne() As String
        Dim dArray As New ArrayList()

        Dim bRetour As Boolean = False

        Try
            Dim Monitem As ListViewItem
            Dim monfichier As System.IO.StreamReader
            Dim ligne As String


            ligne = ""

            If Len(sPath) = 0 Then
                ' ListView5 fills from C1QuestionAngle.txt; Load only reads its item count.
                sPath = textfile5
            End If

            sSeperator = "|"
            monfichier = New System.IO.StreamReader(sPath) ' Ouverture du fichier spécifié par la variable path

            If System.IO.File.Exists(sPath) Then

                'Chargement du ListView
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do

                    ligne = monfichier.ReadLine()
                    'Si la ligne n'est pas un nothing (ie si ce n'est pas la fin du fichier)
                    If Not ligne Is Nothing Then
                        tmpLigne = ligne.Split(sSeperator)

                        Monitem = New ListViewItem(tmpLigne)
                        'on remplie le ListView avec la valeur de la ligne
                        ListView5.Items.Add(Monitem)

                    End If

                Loop While Not ligne Is Nothing
                'Lorsque la ligne en cours est un nothing on stoppe le processus
                monfichier.Close()
            End If

            ' A True result means the whole file was read, not that the file contained any lines.
            bRetour = True
        Catch ex As Exception
        End Try

        Return bRetour

    End Function

#End Region

End Class
