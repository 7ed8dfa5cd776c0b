' Loads the data for a primary-school homework exercise and prepares the form's starting screen.
' On load, seventeen fill functions each read one '|'-delimited text file into its own list view,
' one row per line, with the fields as columns. The form then adds three level choices and sets
' which controls start hidden or disabled. Last, it fills the date, user, subject and lesson
' labels and picks the current question row from ListView6. Every fill function follows the same
' pattern: open a reader, set Details view, split each line and append an item, returning True
' unless an exception was caught. The fills must run before the final lines of Load, because those
' lines index into ListView2, ListView3 and ListView6.
Partial Public Class PrimaireDevoirArticleGenre
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form first loads. The fill calls are placed before the reads at the end
    ''' on purpose: moving those reads above the fills would index lists that are still empty.
    ''' </summary>
    Private Sub PrimaireDevoirArticleGenre_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The caption is set to the assembly name here and again after each fill call. The fills
        ' do not change it, so every one of these assignments writes the same value.
        Me.Text = My.Application.Info.AssemblyName
        ' The returned flags are not checked. A file that fails to load leaves its list empty.
        ' Matiere.txt, Lecon.txt and QuestionArticleGenre.txt show the error in a message first;
        ' for the other files it only shows up when the list is indexed below.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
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
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPluriel.txt", "|")

        ' The three level entries are appended in this order, so if NiveauFait starts empty they
        ' sit at indexes 0, 1 and 2.
        NiveauFait.Items.Add("L'article d'un mot")
        NiveauFait.Items.Add("Le féminin des noms")
        NiveauFait.Items.Add("Le masculin des noms")

        ' Starting state: the result pictures and texts, the chrono, the time-up label and Reste
        ' are hidden, while masquer is shown.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' The operation button, the answer button and the answer box all start disabled.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False

        ' Date.Now is converted to text with the current culture's format, so the label shows the
        ' date together with the time of day.
        DateDuJour.Text = Date.Now
        ' Copies the text of the Login control on the Identification form, so the name shown is
        ' whatever that control holds at this moment.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items(1) is the second row, which is the second line of Matiere.txt. SubItems(0) is that
        ' row's own text, its first '|' field, so a line 'Français|x' gives 'Français'. A file
        ' with fewer than two lines makes this index throw ArgumentOutOfRangeException.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Uses the second field of the second line of Lecon.txt: for 'a|b|c' the label gets 'b'.
        ' If that line has no '|', the row has only SubItems(0), and index 1 throws.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text
        ' Stores the ListView6 row at zero-based position y, which is one line of
        ' QuestionArticleGenre.txt with its fields as subitems. y must lie between 0 and the item
        ' count minus one, or the indexer throws.
        QuestionArticleGenre = ListView6.Items(y)
    End Sub
    ''' <summary>
    ''' Loads GestionDevoirPrimaire.txt into ListView1, one row per line. It returns False only when
    ''' an exception escapes the read, and this copy swallows that exception without any message.
    ''' Rows are appended to whatever ListView1 already holds, so a second call adds duplicate rows.
    ''' Load always passes a full path, so the default path is not used there.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            ' Len returns 0 for both Nothing and an empty string, so either one falls back to
            ' textfile1.
            If Len(sPath) = 0 Then sPath = textfile1

            ' The separator argument is overwritten here, so every caller gets '|' no matter what
            ' it passes.
            sSeperator = "|"

            ' The constructor opens the file and throws FileNotFoundException or
            ' DirectoryNotFoundException when the file or folder is absent. Control then jumps to
            ' the Catch with Success still False, so the Exists test below only ever sees a file
            ' that has already opened. With no encoding given, the text is read as UTF-8 unless a
            ' byte-order mark says otherwise.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ' Details view is what makes the subitems appear as columns; in the other views
                ' only the first field of each row is shown.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing only at the end of the stream. An empty line
                    ' therefore arrives as an empty string and becomes a row with empty text.
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Splitting on the single '|' keeps empty fields: 'le|chat|' gives three
                        ' fields, the last one empty, and a line with no '|' gives a single field.
                        arItems = sLine.Split(sSeperator)
                        ' The array constructor makes the first field the item text (SubItems(0))
                        ' and each later field the next subitem, in order.
                        liNew = New ListViewItem(arItems)
                        ListView1.Items.Add(liNew)

                    End If
                Loop Until sLine Is Nothing
                ' An exception thrown inside the loop skips this Close, but the rows added before
                ' it stay in the list.
                objReader.Close()

            End If

            ' A full read sets True, and so does an empty file, which adds no rows.
            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same reading steps as Fill_TreeView, but into ListView2 with textfile2 as the empty-path
    ''' fallback. Unlike the first copy, its Catch shows the exception message in a box titled with
    ''' the assembly name before returning False. Load reads the second row of this list for the
    ''' subject label.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile2

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView2.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception
            ' The message box is modal, so Load waits here until it is closed and then goes on to
            ' the next fill call.
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Copy of the same steps for ListView3, with textfile3 as the fallback, fed from Lecon.txt. It
    ''' also reports failures in a message box. Load takes the second field of this list's second
    ''' row as the lesson label.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile3

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView3.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception
            ' Shown before returning False, so the user sees why the lesson list is empty before
            ' Load indexes it.
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView4 from OptionResultat.txt, with textfile4 as the fallback. Failures are
    ''' swallowed, and only the False return, which Load ignores, records them.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile4

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView4.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView5 from QuestionLettreMot.txt, with textfile5 as the fallback. It is silent on
    ''' failure, so an unreadable file just leaves ListView5 without new rows.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile5

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView5.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView6 from QuestionArticleGenre.txt; this is the list Load indexes with y to pick
    ''' the current question, so each line of that file is one question row. Failures show a message
    ''' box, so an unreadable file is reported before the index into the empty list fails.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile6

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView6.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception
            ' Same modal report as in Fill_TreeView2; Success stays False.
            MessageBox.Show(ex.Message, My.Application.Info.AssemblyName)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView7 from QuestionAntoSynoHomo.txt, with textfile7 as the fallback; an exception
    ''' is swallowed without a message.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile7

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView7.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView8 from QuestionPresentFuturImparfait.txt, with textfile8 as the fallback; it
    ''' is silent on failure like Fill_TreeView.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile8

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView8.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView9 from QuestionPasseSimpleComposePlusque.txt, with textfile9 as the fallback;
    ''' errors only turn the return value to False.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile9

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView9.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView10 from QuestionPronom.txt, with textfile10 as the fallback; it is silent on
    ''' failure.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile10

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView10.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView11 from QuestionAccord.txt, with textfile11 as the fallback; any exception is
    ''' caught and dropped.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile11

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView11.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView12 from QuestionAnalyseGrammaticale.txt, with textfile12 as the fallback; it
    ''' is silent on failure.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile12

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView12.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView13 from QuestionOrthographeAdverbe.txt, with textfile13 as the fallback; it is
    ''' silent on failure.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile13

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView13.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView14 from QuestionVerbe.txt, with textfile14 as the fallback; it is silent on
    ''' failure.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile14

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView14.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView15 from QuestionAdjectifs.txt, with textfile15 as the fallback; it is silent
    ''' on failure.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile15

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView15.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView16 from Nom.txt, with textfile16 as the fallback; it is silent on failure.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile16

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView16.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Fills ListView17 from QuestionPluriel.txt, with textfile17 as the fallback. This is the last
    ''' fill Load runs before adding the level choices.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim arItems() As String
        Dim arData As ArrayList = New ArrayList
        Dim Success As Boolean = False
        Dim liNew As ListViewItem

        Try
            Dim sLine As String = ""
            If Len(sPath) = 0 Then sPath = textfile17

            sSeperator = "|"

            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        arItems = sLine.Split(sSeperator)
                        liNew = New ListViewItem(arItems)
                        ListView17.Items.Add(liNew)
                    End If
                Loop Until sLine Is Nothing
                objReader.Close()

            End If

            ' As in every copy, True means only that no exception occurred. Calling this twice
            ' with the same path appends the file's rows to ListView17 twice.
            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function

End Class
