' Loads the form's data when it opens: the Load handler fills seventeen ListViews, one for each
' pipe-separated text file under chemin's SYVEBEX\Questionnaire\Devoir folder. It then fills the
' level list, sets the starting visibility of the display controls and copies values from the
' loaded lists into labels. Each Fill_TreeViewN reads its file line by line, splits each line on
' the pipe and adds one ListView row per line, with the first field as the row text and the rest
' as subitems. All the fills run before the last block of Load, which indexes rows of ListView2,
' ListView3 and ListView5. Each fill catches any exception and returns False, so a file that
' cannot be opened leaves its list empty.
#Region "Imports"

Imports System
Imports System.IO
Imports System.Collections
Imports Microsoft.VisualBasic

#End Region

Partial Public Class PrimaryDevoirAnalyseGrammaticale
    Inherits System.Windows.Forms.Form

#Region "Code"

    ''' <summary>
    ''' Runs before the form is first shown. The order matters: every list is filled before the last
    ''' block reads rows from ListView2, ListView3 and ListView5, and the buttons and the Reponse
    ''' box are disabled before the form appears.
    ''' </summary>
    Private Sub PrimaryDevoirAnalyseGrammaticale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The title becomes the assembly name. The same assignment is repeated between the fills
        ' below and leaves the title unchanged, because none of the fills writes Text.
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        ' chemin is joined to a relative part that starts with a backslash, so chemin is expected
        ' without a trailing one. The Boolean each fill returns is not checked here: a file that
        ' cannot be read leaves its list empty and loading goes on (Matiere.txt shows its error in
        ' a message first).
        Fill_TreeView(chemin + "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView2(chemin + "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        ' Lecon.txt feeds ListView3. Its second line must contain at least one pipe, because
        ' LessonFait later reads SubItems(1) of row index 1.
        Fill_TreeView3(chemin + "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView4(chemin + "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        ' QuestionLettreMot.txt feeds ListView5, and the end of Load takes this list's row at
        ' index i.
        Fill_TreeView5(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionLettreMot.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView6(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionArticleGenre.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView7(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAntoSynoHomo.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView8(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPresentFuturImparfait.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView9(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPasseSimpleComposePlusque.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView10(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionPronom.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView11(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAccord.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView12(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAnalyseGrammaticale.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView13(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionOrthographeAdverbe.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView14(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionVerbe.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView15(chemin + "\SYVEBEX\Questionnaire\Devoir\QuestionAdjectifs.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        Fill_TreeView16(chemin + "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        Text = My.Application.Info.AssemblyName  'INITIALISER APPLICATION
        ' Question.txt, the last of the seventeen files, fills ListView17. Nothing later in Load
        ' reads ListView4 or ListView6 to ListView17, so those files need no minimum number of
        ' lines here.
        Fill_TreeView17(chemin + "\SYVEBEX\Questionnaire\Devoir\Question.txt", "|")


        'CHARGER COMBOBOXNIVEAU
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")

        'INITIALISER LES ZONES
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


        ' DateTime.Now is turned into text by implicit conversion, so the label shows the
        ' load-time date and time in the current culture's format and is not updated afterwards.
        DateDuJour.Text = DateTime.Now
        ' Copies whatever text Identification.Login holds at this moment. A later change there is
        ' not reflected in NomUtilisateur.
        NomUtilisateur.Text = Identification.Login.Text
        ' Row index 1 is the second line of Matiere.txt, and SubItems(0) is that row's Text, its
        ' first field. Example: with the lines a|b and c|d, MatiereFait shows c. With fewer than
        ' two rows, this index throws.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' Second line, second field of Lecon.txt. Example: with the lines a|b and c|d, LessonFait
        ' shows d. A second line without a pipe has no SubItems(1), so this line throws.
        LessonFait.Text = ListView3.Items(1).SubItems(1).Text
        ' Assigns the whole ListViewItem at index i of ListView5, not its text. i must lie between
        ' 0 and ListView5's row count minus one when Load reaches this line.
        QuestionLettreMot = ListView5.Items(i)


    End Sub


#End Region

#Region "Procedures"

    ''' <summary>
    ''' Fills ListView1 from a pipe-separated text file, one row per line. Returns True once the
    ''' whole file has been read, or False on any exception. The default path has no chemin prefix,
    ''' so it is resolved against the working directory; Load always passes a full path instead.
    ''' Rows are appended to the existing ones, so a second call adds the file's lines again.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            ' Len of Nothing is 0 in Visual Basic, so both an empty string and a Nothing path fall
            ' back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            ' The separator argument is overwritten here, so fields are always split on the pipe,
            ' whatever the caller passes.
            sSeperator = "|"
            ' Opening the reader throws for a missing or unreadable file. Control then jumps to
            ' the Catch, so ListView1 is left untouched and the function returns False.
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ' Subitems appear as columns only in Details view. Grid lines and full-row
                ' selection affect only how rows are drawn and selected.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True

                ' ReadLine returns Nothing at end of file. The inner test keeps that Nothing from
                ' being split, and the loop condition then ends the loop. Each line, including a
                ' last one without a line break, becomes exactly one row.
                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        ' Splits on the pipe character. Example: a|b|c gives three fields, and
                        ' a||c gives a, an empty field and c. An empty line gives one empty field,
                        ' so a blank line still adds a row with empty text.
                        sArr = Lectureligne.Split(sSeperator)
                        ' The array constructor makes the first field the row's Text, which is
                        ' SubItems(0), and turns each further field into one more subitem, in
                        ' order.
                        oLSTvi = New ListViewItem(sArr)
                        ListView1.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                ' Reached only after ReadLine has returned Nothing, so the reader is closed once
                ' the whole file has been consumed.
                oStreamReader.Close()
            End If
            ' Reached only when no exception was raised, so True means every line of the file
            ' became a row.
            bRet = True
        Catch ex As Exception
        End Try
        ' False when the Catch ran. Rows added before a failure in the middle of the file stay in
        ' ListView1.
        Return bRet
    End Function

    ''' <summary>
    ''' Works as Fill_TreeView does, but for ListView2 (subjects) and shows a read error in a
    ''' message; an empty path falls back to textfile2. Load needs at least two rows here.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ' The end of Load reads Items(1) from this list, so the order of lines in
                        ' Matiere.txt decides what MatiereFait shows.
                        ListView2.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
            ' MsgBox is modal, so Load waits here until the message is closed. The function still
            ' returns False afterwards, and Load does not check that result.
            MsgBox(ex.Message)
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView3, with textfile3 as the fallback for an empty or
    ''' Nothing path and no message on error. Load reads the second field of row index 1, so
    ''' Lecon.txt needs at least two lines, and its second line needs a pipe.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        ' A line with no pipe gives a one-element array, so its row has only Text
                        ' and no SubItems(1).
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView3.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps, for ListView4, falling back to textfile4. Errors are caught silently and give
    ''' False, and Load does not read this list afterwards.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView4.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps, for ListView5, with textfile5 as the fallback. Load indexes this list's rows
    ''' with i, so the file must hold more lines than the value i has at that point.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ' Each appended row's index equals the zero-based number of its line in
                        ' the file, as long as ListView5 started empty. That index is the one i
                        ' selects in Load.
                        ListView5.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Same steps, for ListView6, falling back to textfile6. A read error returns False without a
    ''' message and keeps any rows already added.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView6.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView7 from the given file, or from textfile7 when the path is empty. The separator
    ''' argument is ignored here as in every fill, because the body resets it to the pipe.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView7.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView8 the same way, with textfile8 as the fallback for an empty path. Every line,
    ''' blank ones included, adds one row.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView8.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView9, falling back to textfile9. Rows are appended to what the list already
    ''' holds, so calling it twice doubles them.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView9.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView10 from its file, or from textfile10 when the path is empty. Returns True only
    ''' when the whole file has been read.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            ' Throws for a missing file before any ListView10 setting changes, so the view mode
            ' stays as it was.
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView10.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView11, with textfile11 as the fallback. A line such as x|y|z gives a row with
    ''' Text x and two subitems.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView11.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView12 from its file, or from textfile12 when the path is empty. Failures are
    ''' caught silently and reported only through the False result.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView12.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                ' Reached only after the last line has been read, so the file handle is released
                ' once the read is complete.
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView13, falling back to textfile13. Each line's field count decides how many
    ''' subitems its row gets, so rows can differ in length.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView13.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView14 from its file, or from textfile14 when the path is empty, using the same
    ''' read loop and pipe split as the other fills.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView14.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                ' The row count of ListView14 now equals its previous count plus the number of
                ' lines in the file.
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView15, with textfile15 as the fallback. Returns True after a full read and False
    ''' on any exception.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView15.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView16 from its file, or from textfile16 when the path is empty. Blank lines add
    ''' rows with empty text.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ListView16.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' Fills ListView17, the last list loaded by Load, falling back to textfile17 for an empty
    ''' path. Its steps match Fill_TreeView line for line.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean
        Dim oArrList As New ArrayList, sArr As String()
        Dim bRet As Boolean = False
        Try
            Dim oLSTvi As ListViewItem, oStreamReader As StreamReader
            Dim Lectureligne As String = ""
            If Len(sPath) = 0 Then sPath = textfile17
            sSeperator = "|"
            ' A missing Question.txt throws here. Because this is the last fill in Load, Load then
            ' goes straight on to the level list.
            oStreamReader = New StreamReader(sPath)
            If File.Exists(sPath) = True Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True

                Do
                    Lectureligne = oStreamReader.ReadLine()
                    If Not Lectureligne Is Nothing Then
                        sArr = Lectureligne.Split(sSeperator)
                        oLSTvi = New ListViewItem(sArr)
                        ' The row keeps every field of the line. A trailing pipe, as in a|b|, adds
                        ' one more empty subitem.
                        ListView17.Items.Add(oLSTvi)
                    End If
                Loop While Not Lectureligne Is Nothing
                oStreamReader.Close()
            End If
            bRet = True
        Catch ex As Exception
        End Try
        ' The result is the same as every other fill's: True after a full read, False when the
        ' Catch ran.
        Return bRet
    End Function

#End Region


End Class
