' Loads the data behind a homework form. When the form loads, seventeen pipe-delimited text files
' under the folder held in chemin are read into seventeen ListViews, one file per list. The form's
' controls are then put into their starting state. Each Fill_TreeView function opens its file and
' turns every line into one ListView row whose columns are the line's fields; it returns True only
' if no exception was raised. Order matters in the load handler: it reads its subject, lesson and
' question values from ListView2, ListView3 and ListView5, so those lists must already be filled
' and hold enough rows when the reads run.
Imports System.IO
Partial Public Class PrimaryDevoirAdjectifs
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs once when the form loads. It fills every list first and sets up the controls
    ''' afterwards. No Try block wraps the row reads at the end, so an out-of-range index there
    ''' escapes this handler.
    ''' </summary>
    Private Sub PrimaryDevoirAdjectifs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the title to the assembly name. The same assignment follows each fill call, so the
        ' title ends as the assembly name whatever the fills do.
        Me.Text = My.Application.Info.AssemblyName

        ' The path is chemin plus a fixed relative part. The Boolean result is ignored: a missing
        ' or unreadable file leaves ListView1 empty and loading continues.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView2 is filled from Matiere.txt. Its second row is read further down to set
        ' MatiereFait, so this call has to come before that read.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView3 is filled from Lecon.txt, which supplies LessonFait below. The same ordering
        ' rule applies.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName


        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' ListView5 is filled from QuestionLettreMot.txt. The row chosen by i is taken from this
        ' list at the end of this handler.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' The calls from here through Nom.txt fill ListView6 to ListView16 the same way. Nothing
        ' else in this handler reads those lists.
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        Me.Text = My.Application.Info.AssemblyName

        ' This is the last fill before the controls are set up. ListView17 gets Question.txt.
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\Question.txt", "|")

        ' The three entries are appended to whatever NiveauFait already holds, at the end of its
        ' list.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")


        ' The miss and found images and their texts start hidden.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        ' The timer display and time-up label start hidden, while masquer starts visible.
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True

        ' The operation and answer buttons and the Reponse input start disabled. Nothing in this
        ' file enables them again.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False

        Reste.Visible = False
        ' Date.Now is a date and time value. Assigning it to Text converts it to a string in the
        ' current culture's format, with the time included.
        DateDuJour.Text = Date.Now()
        ' Copies the text of Identification.Login, so that control's current text decides the user
        ' name shown.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items(1) is the second row, and SubItems(0) is the item's own text, which is the first
        ' field of that line. With rows from lines "A|x" and "B|y", MatiereFait gets "B". Fewer
        ' than two rows throws ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Takes the second field of the second row of ListView3. From lines "L1|Intro" and
        ' "L2|Verbes", LessonFait gets "Verbes". That row must have at least two fields.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text

        ' i must be between 0 and ListView5.Items.Count - 1 when the form loads. Otherwise
        ' Items(i) throws.
        QuestionLettreMot = ListView5.Items(i)

    End Sub

    ''' <summary>
    ''' Reads a pipe-delimited text file into ListView1, one row per line. It returns True when the
    ''' whole read finished without an exception and False otherwise. The default path starts with a
    ''' backslash, so it is rooted at the current drive.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            ' Len of Nothing is 0, so both an empty and a Nothing path fall back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is always overwritten here, so whatever the caller passes,
            ' only '|' splits fields.
            sSeperator = "|"
            ' The reader is created before the existence check. A missing file therefore throws
            ' here, skips everything else in the Try, and makes the function return False.
            lecteur = New StreamReader(sPath)
            ' This check is reached only after the reader opened the same path.
            If File.Exists(sPath) Then
                ' Details view is what lets subitems show as columns. How many of them appear
                ' depends on the columns ListView1 already has.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' Loops until ReadLine returns Nothing at end of file. The inner test keeps that
                ' final Nothing from being split.
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' CChar takes the first character of the separator string. Splitting
                        ' "a||c" yields three fields, "a", "" and "c", so empty fields keep their
                        ' column positions.
                        champs = ligne.Split(CChar(sSeperator))
                        ' The first field becomes the item text and each later field becomes
                        ' SubItems(1), SubItems(2) and so on. A blank line gives one empty field,
                        ' so it still adds a row with empty text.
                        element = New ListViewItem(champs)
                        ' Rows are appended without clearing the list, so calling this function
                        ' twice lists every line twice.
                        ListView1.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            ' Only set after the loop ends normally. An empty file therefore still returns True
            ' with no rows added.
            resultat = True
        Catch erreur As Exception
        End Try
        ' If an exception was caught, resultat keeps its initial False. Rows added before the
        ' failure stay in ListView1.
        Return resultat
    End Function

    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but rows go to ListView2 and an empty or Nothing path
    ''' falls back to textfile2. Load passes Matiere.txt.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile2
            ' Any separator passed in is replaced, so a file meant for another delimiter would
            ' load as one field per line.
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView2.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            ' True means the read ended normally, not that ListView2 received any rows.
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Reads the file into ListView3 using the same steps. It falls back to textfile3 when the path
    ''' is empty or Nothing.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            ' A missing Lecon.txt throws here, leaving ListView3 empty. Load's read of
            ' ListView3.Items(1) then fails.
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView3.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView4 from a pipe-delimited file, falling back to textfile4. Load passes
    ''' OptionResultat.txt.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' A line "x|y|z" becomes an item with text "x" and subitems "y" and "z".
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView4.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView5 the same way, falling back to textfile5. Load later picks row i from this
    ''' list.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Each line adds exactly one row, so row i in ListView5 comes from line i
                        ' + 1 of the file, counting from one.
                        ListView5.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView6 from the file it is given, or from textfile6 when the path is empty or
    ''' Nothing.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' Every line is split whether or not it contains '|'. A line without one
                        ' becomes a single-column row.
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView6.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView7 using the same steps, with textfile7 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView7.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                ' The reader is closed only when the loop ends normally. Any exception jumps
                ' straight to the Catch.
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView8 from the given file, or from textfile8 when no path is given. Load passes
    ''' QuestionPresentFuturImparfait.txt.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Rows are added one line at a time, so lines read before an exception
                        ' stay in ListView8.
                        ListView8.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView9 using the same steps, with textfile9 as the fallback when the path is empty
    ''' or Nothing.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' Fields are split on '|' only, so a line keeps any other punctuation and
                        ' surrounding spaces inside its fields.
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView9.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView10 from the given file, falling back to textfile10. Load passes
    ''' QuestionPronom.txt.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView10.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            ' Becomes True once the loop finishes or the existence check is false. The File.Exists
            ' test itself never sets False.
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView11 using the same steps, with textfile11 as the fallback path.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        ' Rows may differ in field count. A row with fewer fields simply has fewer
                        ' subitems.
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView11.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView12 from the given file, or from textfile12. Load passes
    ''' QuestionAnalyseGrammaticale.txt.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ' Grid lines and full-row selection are set on every call, even when the list
                ' already holds rows.
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView12.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView13 using the same steps, falling back to textfile13.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Appends without clearing ListView13, so it keeps any rows it held before
                        ' the call.
                        ListView13.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView14 from the given file, or from textfile14 when the path is empty or Nothing.
    ''' Load passes QuestionVerbe.txt.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            ' Opening fails for a missing file or a bad path. The Catch turns either case into a
            ' False return.
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView14.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView15 using the same steps, with textfile15 as the fallback. Load passes
    ''' QuestionAdjectifs.txt.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' One row is added per line read, in file order, so ListView15's row order
                        ' matches the file's line order.
                        ListView15.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView16 from the given file, falling back to textfile16. Load passes Nom.txt.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ListView16.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            ' Reached with True even when Nom.txt is empty. Callers cannot tell an empty file from
            ' a filled one by the result.
            resultat = True
        Catch erreur As Exception
        End Try
        Return resultat
    End Function

    ''' <summary>
    ''' Fills ListView17 using the same steps, with textfile17 as the fallback path. It is the last
    ''' list Load fills.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim champs() As String
        Dim resultat As Boolean = False
        Dim element As ListViewItem
        Dim lecteur As StreamReader
        Dim ligne As String
        Try
            ligne = ""
            If Len(sPath) = 0 Then sPath = textfile17
            sSeperator = "|"
            lecteur = New StreamReader(sPath)
            If File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    ligne = lecteur.ReadLine()
                    If Not ligne Is Nothing Then
                        champs = ligne.Split(CChar(sSeperator))
                        element = New ListViewItem(champs)
                        ' Each line of Question.txt becomes one row of ListView17: the first field
                        ' is the row text and later fields are subitems.
                        ListView17.Items.Add(element)
                    End If
                Loop While Not ligne Is Nothing
                lecteur.Close()
            End If
            resultat = True
        Catch erreur As Exception
        End Try
        ' Returns False only when an exception was caught. Load ignores this value.
        Return resultat
    End Function
End Class
