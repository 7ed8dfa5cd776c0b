' Fills the form's seventeen list views from pipe-delimited text files in the
' SYVEBEX\Questionnaire\Devoir folder under chemin, then sets the starting state of the form's
' controls. The Load handler calls Fill_TreeView through Fill_TreeView17 in turn, one file per
' list view. Only after those calls does it read rows back out of ListView2, ListView3 and
' ListView5, so those fills must run first. Each fill function opens its file and turns every line
' into a ListViewItem whose columns are the pipe-separated fields, appended to its own list view.
' The list views and the textfile fields used as fallback paths are the only state the functions
' share with Load.
Imports System.IO
Partial Public Class C1DevoirOrthographeAdverbe
    Inherits System.Windows.Forms.Form
#Region "Ajouter Nouveau"
    ''' <summary>
    ''' Runs when the form first loads and has no Try block. An exception from a statement after the
    ''' fills, such as reading a row that ListView2 or ListView3 does not have, therefore leaves the
    ''' handler instead of being absorbed.
    ''' </summary>
    Private Sub C1DevoirOrthographeAdverbe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each fill below receives a full path built from chemin, so the fill functions' default
        ' sPath is not used here. Their Boolean results are discarded, so a file that fails to
        ' load only leaves its list view empty, with no message.
        Text = My.Application.Info.AssemblyName
        '----ListView1----
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirCycle1.txt")
        ' The next call fills ListView2 from Matiere.txt, whose second row this handler reads back
        ' once all the fills are done.
        Text = My.Application.Info.AssemblyName
        '---ListView2----
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        ' Lecon.txt feeds ListView3. LessonFait later takes the second field of its second line,
        ' so that file needs at least two lines, and the second line needs at least two fields.
        Text = My.Application.Info.AssemblyName
        '--ListView3---
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Text = My.Application.Info.AssemblyName
        '--ListView4---

        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        ' ListView5 is filled from QuestionLettreMot.txt, and the last statement of this handler
        ' picks one of its rows by the index i.
        Text = My.Application.Info.AssemblyName
        '----ListView5----
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView6----
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView7----
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView8----
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView9----
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView10----
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView11----
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView12----
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView13----
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView14----
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView15----
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt")
        Text = My.Application.Info.AssemblyName
        '----ListView16----
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")
        ' Question.txt fills ListView17, the last list view. After this every file has been tried,
        ' and the rest of the handler only sets up controls.
        Text = My.Application.Info.AssemblyName
        '----ListView17----
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\Question.txt")
        ' Load runs once per form instance, so these three levels are added to NiveauFait once for
        ' each new form.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")
        ' ImageRater, ImageTrouver, TexteRater, TexteTrouver, Chrono, TempsFini and Reste start
        ' hidden, while masquer starts shown.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' BtnOperation, BtnReponse and Reponse start disabled, and nothing in this file enables
        ' them.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        Reste.Visible = False
        ' Date.Now is turned into text implicitly, using the current culture's date and time
        ' format, so the label shows both the date and the time at which the form loaded.
        DateDuJour.Text = Date.Now
        ' Reads the login text directly from the Login control of the Identification form's
        ' default instance, so that instance must still hold the entered login when this form
        ' loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items(1) is the second row, and SubItems(0) is the item's own text, that is, its first
        ' pipe field. With Matiere.txt lines "A|x" and "B|y", MatiereFait becomes "B". Fewer than
        ' two rows, which includes a file that failed to load, throws ArgumentOutOfRangeException
        ' here.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Takes the second field of Lecon.txt's second line, so a line "L2|Les sons" gives
        ' LessonFait "Les sons". A second row with only one field also throws, because SubItems(1)
        ' does not exist.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text
        ' Stores the ListView5 item at index i, which is the line of QuestionLettreMot.txt at that
        ' zero-based position. The value of i must lie between 0 and the row count minus one.
        QuestionLettreMot = ListView5.Items.Item(i)

    End Sub


#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Returns True once the file has been read to its end, and False if any step in the Try
    ''' throws. The sSeperator argument is overwritten with "|", so passing another separator has no
    ''' effect.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
 Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        ' The result stays False unless the Try block reaches its final assignment.
        Fill_TreeView = False
        Try
            Dim str As String = ""
            ' Len returns 0 for both Nothing and an empty string, so either one falls back to
            ' textfile1. The optional default path starts with a backslash, so it resolves against
            ' the root of the current drive.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If

            sSeperator = "|"
            ' The reader is opened before the existence check, so a missing file throws here. The
            ' function then returns False and ListView1 is left untouched. Once the constructor
            ' succeeds, the File.Exists branch is entered.
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ' Details view with grid lines and full-row selection shows each pipe field in its
                ' own column. These settings are applied again on every call.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' Reads until ReadLine returns Nothing at the end of the stream. Each line becomes
                ' one row: "Lecture|Les voyelles|3" gives the text "Lecture" and the subitems "Les
                ' voyelles" and "3". An empty line gives a row with empty text, since splitting an
                ' empty string yields one empty field.
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        ' Split keeps empty fields, so "a||b" gives three columns with an empty
                        ' middle one, and a trailing "|" adds an empty last column.
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ' Rows are appended to whatever the list already holds, so calling this
                        ' function twice loads the file twice.
                        ListView1.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                ' The reader is closed only on the normal path. An exception while reading jumps
                ' to the Catch without reaching this statement.
                sr.Close()
            End If
            ' This is reached whenever the reader opened, so True also covers an empty file that
            ' added no rows.
            Fill_TreeView = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Same steps as Fill_TreeView, but targeting ListView2 with textfile2 as the fallback path.
    ''' Load passes Matiere.txt and reads its second row right after all the fills.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView2 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile2
            End If

            sSeperator = "|"
            ' A missing Matiere.txt throws here and leaves ListView2 empty, so Load's later read
            ' of its second row throws as well.
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView2.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView2 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Loads ListView3, falling back to textfile3. Its rows supply LessonFait in Load, which reads
    ''' the second field of the second row.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
   Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView3 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView3.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView3 = True
        Catch ex As Exception
        End Try
    End Function


#End Region
#Region "Fill_TreeView sur Le Disque Dur"


    ''' <summary>
    ''' Loads ListView4, with textfile4 as the fallback path. Nothing in this file reads ListView4
    ''' after it is filled.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView4 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView4.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView4 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"


    ''' <summary>
    ''' Loads ListView5, with textfile5 as the fallback path. Rows are numbered from 0 in file
    ''' order, and that order decides which line Load picks by the index i.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
 Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView5 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ' Display settings are applied only after the reader has opened, so a file that
                ' fails to open leaves ListView5 with its designer settings.
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView5.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView5 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"


    ''' <summary>
    ''' Loads ListView6 from the given file, or from textfile6 when the path is empty or Nothing.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
 Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView6 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView6.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView6 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"


    ''' <summary>
    ''' Fills ListView7, falling back to textfile7. As with every loader, Load ignores the returned
    ''' Boolean.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView7 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView7.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView7 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"


    ''' <summary>
    ''' Fills ListView8, falling back to textfile8. An exception part-way through keeps the rows
    ''' already added, so a partly read file still shows its first lines.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView8 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView8.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView8 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"

    ''' <summary>
    ''' Fills ListView9, falling back to textfile9. A field cannot contain a pipe, because every "|"
    ''' in a line starts a new column.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
   Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView9 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView9.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView9 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Fills ListView10, falling back to textfile10. StreamReader decodes as UTF-8 unless a byte
    ''' order mark says otherwise, so accented text saved in another code page may display wrongly.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView10 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView10.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView10 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"

    ''' <summary>
    ''' Fills ListView11, falling back to textfile11. The Catch discards the exception, so the False
    ''' result is the only sign of a failure.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView11 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView11.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView11 = True
        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Fills ListView12, falling back to textfile12. A line break after the last line adds no extra
    ''' row, because ReadLine returns Nothing right after it.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView12 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView12.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView12 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Fills ListView13 from the path Load gives, or from textfile13 for an empty path.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
 Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView13 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView13.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView13 = True
        Catch ex As Exception
        End Try
    End Function


#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' Fills ListView14, falling back to textfile14. Rows keep the order of the lines in the file.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView14 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView14.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView14 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"

    ''' <summary>
    ''' Fills ListView15, falling back to textfile15. Each row's column count equals its line's
    ''' field count, so lines of different lengths give rows of different widths.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView15 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView15.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView15 = True
        Catch ex As Exception
        End Try
    End Function


#End Region
#Region "Fill_TreeView sur Le Disque Dur"

    ''' <summary>
    ''' Fills ListView16, falling back to textfile16. Load points it at Nom.txt.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
  Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView16 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView16.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView16 = True
        Catch ex As Exception
        End Try
    End Function
#End Region
#Region "Fill_TreeView sur Le Disque Dur"
    ''' <summary>
    ''' The last of the seventeen loaders fills ListView17 from Question.txt when called from Load,
    ''' or from textfile17 when given an empty path.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt",
Optional ByVal sSeperator As String = "|") As Boolean
        Dim columns() As String
        Dim arr As New ArrayList
        Fill_TreeView17 = False
        Try
            Dim str As String = ""
            If Len(sPath) = 0 Then
                sPath = textfile17
            End If

            sSeperator = "|"
            Dim sr As New IO.StreamReader(sPath)

            If IO.File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    str = sr.ReadLine
                    If Not str Is Nothing Then
                        columns = str.Split(sSeperator)
                        Dim lvi As New ListViewItem(columns)
                        ListView17.Items.Add(lvi)
                    End If
                Loop Until str Is Nothing
                sr.Close()
            End If
            Fill_TreeView17 = True
        Catch ex As Exception
        End Try
    End Function
#End Region

End Class
