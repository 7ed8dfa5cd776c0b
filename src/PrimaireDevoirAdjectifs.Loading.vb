' Populates seventeen ListView controls on this form at load time from pipe-delimited text files
' found under the folder held in chemin, then sets the form's other controls to their starting
' state. The Load handler calls Fill_TreeView through Fill_TreeView17 in turn. Each loader opens
' one file, splits every line on "|" and appends one row per line to its own ListView. After the
' lists are filled, the handler reads fixed rows from ListView2, ListView3 and ListView5, so those
' three files must load first and hold enough lines. Each loader returns False when its file
' cannot be opened or read, but Load ignores these results.
Imports System.Media
Imports System.Drawing.Printing
Imports System.Net.NetworkInformation
Imports System.Windows.Forms


Partial Public Class PrimaireDevoirAdjectifs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads. The order matters: every loader must run before the final lines
    ''' that index into ListView2, ListView3 and ListView5, because those reads fail on empty lists,
    ''' and nothing here catches the exceptions they raise.
    ''' </summary>
    Private Sub PrimaireDevoirAdjectifs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName

        ' Each path is chemin followed by a relative part that starts with a backslash, so chemin
        ' must not end with one. For example, chemin = "C:\Data" gives
        ' "C:\Data\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt". The Boolean each
        ' loader returns is discarded, so a missing file just leaves its ListView empty and
        ' loading continues.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        ' The title is set to the same assembly name again between calls, so it ends as that name.
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' QuestionLettreMot.txt goes into ListView5, which the last line of this handler indexes
        ' by i.
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' Nom.txt and Question.txt feed ListView16 and ListView17. The other files follow the same
        ' order: Fill_TreeView fills ListView1, and Fill_TreeViewN fills ListViewN.
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\Question.txt")

        ' These entries are added after any items NiveauFait already holds, because the list is
        ' not cleared first.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")
        ' Starting state: the result images and texts, Chrono and TempsFini are hidden and masquer
        ' is shown, while BtnOperation, BtnReponse and Reponse are disabled at this point.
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

        'récupeération de la date courante :
        DateDuJour.Text = Date.Now
        'récupeération du nom de l'utilisateur :
        NomUtilisateur.Text = Identification.Login.Text

        'récupeération premier eléments Matiere :
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Index 1 is the second line of the file, so the first line is skipped, as in the
        ' MatiereFait read just above. LessonFait takes the second field of Lecon.txt's second
        ' line. If that file has fewer than two lines, or its second line has no "|", this read
        ' throws ArgumentOutOfRangeException.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text

        ' Picks the row of ListView5 at the current value of i. i must lie between 0 and
        ' ListView5.Items.Count - 1 or the indexer throws, so an empty QuestionLettreMot.txt makes
        ' any i fail.
        QuestionLettreMot = ListView5.Items(i)


    End Sub


    ''' <summary>
    ''' Loads the file at sPath into ListView1, one row per line, and returns True when the read
    ''' finishes without an exception. StreamReader decodes as UTF-8 unless a byte order mark says
    ''' otherwise, so files saved in another encoding show accented letters wrongly. The same body
    ''' is repeated in Fill_TreeView2 through Fill_TreeView17, which differ only in the fallback
    ''' field and the target ListView.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            ' An empty sPath falls back to textfile1. Load always passes a non-empty path, so this
            ' branch matters only for other callers. When the argument is omitted, the default
            ' path starts with a backslash and resolves against the root of the current drive.
            If Len(sPath) = 0 Then
                sPath = textfile1

            End If

            ' The separator is forced to "|" here, so whatever a caller passes as sSeperator has
            ' no effect.
            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            ' The StreamReader constructor above already throws when the file or its folder is
            ' missing, which jumps to Catch and returns False. This check is therefore reached
            ' only for a file that opened.
            If (IO.File.Exists(sPath)) Then

                ' Details view is what shows each row's subitems as separate columns.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file. The If skips that final Nothing, and
                ' the Loop Until test then stops. An empty line is not Nothing, so it still adds a
                ' row with empty text.
                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        ' For example, "a|b|c" yields three strings: "a" becomes the row's text
                        ' and SubItems(0), while "b" and "c" become SubItems(1) and SubItems(2).
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem As New ListViewItem(sSubItems)
                        ' Rows are appended to whatever ListView1 already holds, so calling this
                        ' twice on the same form duplicates every row.
                        Me.ListView1.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            ' Set only when no exception occurred, including while reading lines. An I/O error
            ' partway through the file keeps the rows already added and returns False.
            success = True
        Catch ex As Exception
        End Try

        ' Load ignores this value.
        Return success

    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, targeting ListView2 with textfile2 as the fallback. Load passes
    ''' Matiere.txt and then reads row 1, column 0 of ListView2, so that file needs at least two
    ''' lines.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile2


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            ' If Matiere.txt is missing, opening it already failed before this point.
            ' MatiereFait's later read of row 1 then hits an empty list and throws in Load.
            If (IO.File.Exists(sPath)) Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem2 As New ListViewItem(sSubItems)
                        Me.ListView2.Items.Add(lvItem2)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Same loader for ListView3, with textfile3 as the fallback. Load passes Lecon.txt and then
    ''' reads the second field of its second line into LessonFait.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile3


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        ' LessonFait needs SubItems(1), which exists only when the second line
                        ' contains at least one "|". A line without one yields a single-element
                        ' array.
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem3 As New ListViewItem(sSubItems)
                        Me.ListView3.Items.Add(lvItem3)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Fills ListView4 from OptionResultat.txt as passed by Load, or from textfile4 when sPath is
    ''' empty. Nothing else in this file reads ListView4.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile4


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem4 As New ListViewItem(sSubItems)
                        Me.ListView4.Items.Add(lvItem4)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            ' True means the file opened and every line was read. Load discards it.
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Fills ListView5 from QuestionLettreMot.txt, falling back to textfile5. Its row count bounds
    ''' the index i that Load uses to pick QuestionLettreMot.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile5


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem5 As New ListViewItem(sSubItems)
                        ' Each line becomes one row, so row i of ListView5 is line i + 1 of the
                        ' file. For example, i = 0 picks the first line.
                        Me.ListView5.Items.Add(lvItem5)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Same pattern for ListView6 and QuestionArticleGenre.txt, with textfile6 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile6


            End If

            ' The separator parameter is overwritten here as in every loader, so fields are always
            ' split on "|".
            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem6 As New ListViewItem(sSubItems)
                        Me.ListView6.Items.Add(lvItem6)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView7, which Load feeds QuestionAntoSynoHomo.txt; textfile7 is used only for
    ''' an empty path.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile7


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    ' The Nothing check keeps the end-of-file marker from being split. Splitting
                    ' it would raise NullReferenceException and turn the result into False.
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem7 As New ListViewItem(sSubItems)
                        Me.ListView7.Items.Add(lvItem7)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView8, which Load feeds QuestionPresentFuturImparfait.txt; textfile8 is used
    ''' only for an empty path.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile8


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            ' A missing file never reaches this check. The constructor just above throws
            ' FileNotFoundException, and the Catch returns False with ListView8 left empty.
            If (IO.File.Exists(sPath)) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem8 As New ListViewItem(sSubItems)
                        Me.ListView8.Items.Add(lvItem8)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView9 and QuestionPasseSimpleComposePlusque.txt, with textfile9 as the
    ''' fallback.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile9


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem9 As New ListViewItem(sSubItems)
                        ' Rows are added without clearing ListView9, so any rows placed there
                        ' earlier stay in front of the file's rows.
                        Me.ListView9.Items.Add(lvItem9)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView10, which Load feeds QuestionPronom.txt, with textfile10 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile10


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do

                    ' ReadLine strips the line ending, so the last field of each row carries no
                    ' carriage return or line feed.
                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem10 As New ListViewItem(sSubItems)
                        Me.ListView10.Items.Add(lvItem10)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView11 and QuestionAccord.txt, with textfile11 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile11


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ' These display settings are applied only after the file has opened. If opening
                ' failed, ListView11 keeps its earlier settings.
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem11 As New ListViewItem(sSubItems)
                        Me.ListView11.Items.Add(lvItem11)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView12 and QuestionAnalyseGrammaticale.txt, with textfile12 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile12


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        ' A field cannot contain "|", since every "|" splits. For example, "a||b"
                        ' gives three fields with an empty middle one.
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem12 As New ListViewItem(sSubItems)
                        Me.ListView12.Items.Add(lvItem12)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView13 and QuestionOrthographeAdverbe.txt, with textfile13 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile13


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem13 As New ListViewItem(sSubItems)
                        Me.ListView13.Items.Add(lvItem13)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            ' Reached after the last line was read and the reader closed.
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView14 and QuestionVerbe.txt, with textfile14 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile14


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem14 As New ListViewItem(sSubItems)
                        ' Rows may have different field counts because each line is split on its
                        ' own. A short line simply yields fewer subitems.
                        Me.ListView14.Items.Add(lvItem14)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView15 and QuestionAdjectifs.txt, with textfile15 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                ' Len of Nothing is 0 in Visual Basic, so a Nothing path takes this fallback just
                ' like an empty string.
                sPath = textfile15


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem15 As New ListViewItem(sSubItems)
                        Me.ListView15.Items.Add(lvItem15)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView16, which Load feeds Nom.txt, with textfile16 as the fallback.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile16


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        ' Splitting keeps surrounding spaces, so " a | b " yields fields with
                        ' their spaces intact.
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem16 As New ListViewItem(sSubItems)
                        Me.ListView16.Items.Add(lvItem16)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        Return success

    End Function
    ''' <summary>
    ''' Loader for ListView17, the last one Load calls, which receives Question.txt, with textfile17
    ''' as the fallback.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt" _
                               , Optional ByVal sSeperator As String = "|") As Boolean


        Dim sSubItems() As String
        Dim al As New ArrayList
        Dim success As Boolean = False

        Try
            Dim sLine As String
            sLine = ""

            If Len(sPath) = 0 Then
                sPath = textfile17


            End If

            sSeperator = "|"

            ' Create an instance of StreamReader to read from a file.
            Dim sr As IO.StreamReader = New IO.StreamReader(sPath)
            If (IO.File.Exists(sPath)) Then

                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True

                Do

                    sLine = sr.ReadLine
                    If sLine Is Nothing = False Then
                        sSubItems = sLine.Split(sSeperator)
                        Dim lvItem17 As New ListViewItem(sSubItems)
                        Me.ListView17.Items.Add(lvItem17)
                    End If
                Loop Until sLine Is Nothing
                'End of content is detected
                sr.Close()

            End If
            success = True
        Catch ex As Exception
        End Try

        ' False here means Question.txt could not be opened or read. Load continues either way.
        Return success

    End Function

End Class
