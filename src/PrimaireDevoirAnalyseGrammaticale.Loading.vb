' Loads the form's reference data when it opens and puts the quiz controls in their idle state.
' The Load handler reads seventeen pipe-delimited text files under SYVEBEX\Questionnaire\Devoir,
' each path prefixed by chemin, into seventeen ListViews. Each file goes through its own
' Fill_TreeView routine, which turns every line into one row whose columns are the pipe-separated
' fields and returns a Boolean that Load ignores. Order matters: the subject and lesson labels and
' QuestionLettreMot are read from ListView2, ListView3 and ListView5 at the end of Load, so those
' lists must already hold enough rows.
Imports System.IO

Partial Public Class PrimaireDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form first loads, before it is shown. Each Fill call gets a full path
    ''' built by appending a fixed relative path to chemin, so the optional default path declared on
    ''' the Fill routines is not used by these calls.
    ''' </summary>
    Private Sub PrimaireDevoirAnalyseGrammaticale_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.AssemblyName
        ' The Boolean result is discarded, so a file that cannot be read is not reported here; the
        ' matching ListView just stays empty.
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")


        Me.Text = My.Application.Info.AssemblyName
        ' ListView2 has to be filled before the end of this handler, because MatiereFait is read
        ' from its second row.
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView3 supplies LessonFait at the end of this handler, so it must be loaded first and
        ' have at least two rows.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")

        Me.Text = My.Application.Info.AssemblyName
        ' ListView5 supplies QuestionLettreMot at the end of this handler, so this load has to
        ' come before that assignment.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt")

        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt")


        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView17(chemin + "\SYVEBEX\Questionnaire\Devoir\Question.txt")

        ' Three fixed entries added in this order, which gives them indexes 0, 1 and 2 in
        ' NiveauFait.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")


        ' The result images and texts, timer displays and remaining-count label start hidden and
        ' the answer controls disabled; only masquer is shown at this point.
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

        'recuperation date du jour
        DateDuJour.Text = DateTime.Now
        ' The user name comes from the Login control of the Identification form, so that control's
        ' text must already be set when this form loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' Items.Item(1) is the second row and SubItems(0) is the item's own text, i.e. the first
        ' pipe field. A second line 'Français|CE1' gives 'Français'. With fewer than two rows this
        ' throws ArgumentOutOfRangeException, which nothing in this handler catches.
        MatiereFait.Text = ListView2.Items.Item(1).SubItems(0).Text
        ' SubItems(1) is the second pipe field of the second row, so that row needs at least two
        ' fields or this index throws as well.
        LessonFait.Text = ListView3.Items.Item(1).SubItems(1).Text

        ' Takes the ListView5 row at index i; i has to lie between 0 and Items.Count minus one
        ' when the form loads.
        QuestionLettreMot = ListView5.Items(i)

    End Sub

#Region "Fill_TreeView (1)"

    ''' <summary>
    ''' Reads a text file line by line into ListView1, one row per line, and returns True once the
    ''' whole file has been read. The sSeperator argument is overwritten with a pipe before use, so
    ''' the value a caller passes has no effect.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sLine As String = ""

            ' An empty path falls back to textfile1; Len of Nothing is also 0, so a Nothing path
            ' takes the same fallback.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"

            ' The reader is opened before the existence check, so a missing file makes the
            ' StreamReader constructor throw FileNotFoundException. The catch below swallows it,
            ' and the function returns False with ListView1 unchanged.
            Dim objReader As New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Details view lays each row out in columns; subitems only appear under columns
                ' the ListView defines.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' Do...Loop Until stops when ReadLine returns Nothing at end of file, and the
                ' inner test keeps that final Nothing out of the list. An empty file adds no rows
                ' but still returns True.
                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        ' Each field becomes one column: 'a|b|c' gives {'a','b','c'}. An empty
                        ' line gives one empty field and still adds a blank row, and consecutive
                        ' pipes give empty columns.
                        tmpLine = sLine.Split(sSeperator)

                        ' The ListViewItem constructor uses the first array element as the item
                        ' text, which is SubItems(0), and the remaining elements as further
                        ' subitems.
                        Dim itmx As New ListViewItem(tmpLine)

                        ' Rows are appended without clearing the list, so calling the routine
                        ' again on the same form adds every line a second time.
                        ListView1.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            ' Reached only when no exception was raised, meaning the file opened and every line
            ' was added.
            bReturn = True
        Catch ex As Exception

        End Try

        ' False means the file could not be opened or read; any rows already added before the
        ' failure stay in ListView1.
        Return bReturn
    End Function

#End Region


    ''' <summary>
    ''' Same pipe-splitting load as Fill_TreeView, targeting ListView2 with textfile2 as the
    ''' fallback path. The Load handler reads the subject label from this list's second row, first
    ''' field.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sLine As String = ""

            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"

            ' A missing file makes this constructor throw, leaving ListView2 empty, and the later
            ' subject lookup in the Load handler then throws on the missing row.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView2.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView3 the same way, falling back to textfile3. The lesson label is later taken
    ''' from the second field of its second row.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        ' For the lesson lookup a row needs two fields: 'Lecture|Les sons' gives
                        ' SubItems(1) = 'Les sons'.
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView3.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Same load into ListView4 with textfile4 as fallback; returns False, leaving the list empty,
    ''' when the file cannot be opened.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView4.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Loads ListView5, falling back to textfile5. The Load handler takes the row at index i from
    ''' this list, so it must hold more than i rows once this returns.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView5.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Loads ListView6 from the given file, or from textfile6 when the path is empty, with the same
    ''' one-row-per-line pipe rules as Fill_TreeView.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

        Try
            Dim sLine As String = ""

            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"

            ' A StreamReader opened by path reads UTF-8 by default and detects a byte order mark,
            ' so accented characters in a file saved in another code page may not come through as
            ' written.
            Dim objReader As New System.IO.StreamReader(sPath)

            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    sLine = objReader.ReadLine()
                    If Not sLine Is Nothing Then
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView6.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' ListView7 counterpart with textfile7 as fallback. Rows may have different field counts, and
    ''' each row gets as many subitems as its line has fields.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView7.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' ListView8 counterpart with textfile8 as fallback; a trailing pipe on a line adds an empty
    ''' last column to that row.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView8.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' ListView9 counterpart with textfile9 as fallback. As in every routine of this group, the
    ''' separator argument is replaced, so passing a comma still splits on pipes.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView9.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' ListView10 counterpart with textfile10 as fallback; returns True only after end of file is
    ''' reached without an exception.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView10.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function


    ''' <summary>
    ''' ListView11 counterpart with textfile11 as fallback. On a missing or unreadable file the user
    ''' sees no message, because the exception is swallowed and False returned.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView11.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' ListView12 counterpart with textfile12 as fallback. Rows are added in file order, so row n
    ''' of the list matches line n+1 of the file, counting blank lines.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView12.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' ListView13 counterpart with textfile13 as fallback. The default sPath starts with a single
    ''' backslash, so if a caller omits the path it resolves against the root of the current drive.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView13.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' ListView14 counterpart with textfile14 as fallback; spaces around fields are kept as read,
    ''' since Split does not trim.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView14.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' ListView15 counterpart with textfile15 as fallback. A field cannot contain a line break,
    ''' because each physical line becomes exactly one row.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView15.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' ListView16 counterpart with textfile16 as fallback; ReadLine accepts CR, LF or CRLF line
    ''' ends, so files saved with any of them load the same rows.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView16.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' ListView17 counterpart with textfile17 as fallback. Its logic matches the other sixteen
    ''' routines, so any change to the parsing rules has to be repeated in each copy to keep the
    ''' lists consistent.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim tmpLine() As String
        Dim ArrData As New ArrayList
        Dim bReturn As Boolean = False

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
                        tmpLine = sLine.Split(sSeperator)

                        Dim itmx As New ListViewItem(tmpLine)

                        ListView17.Items.Add(itmx)
                    End If
                Loop Until sLine Is Nothing


                objReader.Close()
            End If

            bReturn = True
        Catch ex As Exception

        End Try

        Return bReturn
    End Function

End Class
