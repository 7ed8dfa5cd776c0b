' Loads the form's question data when it opens. Seventeen loaders each read one pipe-separated
' text file under chemin\SYVEBEX\Questionnaire\Devoir into their own ListView, with one row per
' line and one column per field. The Load handler calls them in order, 1 to 17. It then sets up
' the level list, hides the feedback and timing controls, and fills in the date and the user.
' Last, it reads fixed rows from ListView2, ListView3 and ListView5, so those three loaders must
' already have run and found enough lines. The loaders share the form's ListViews, the chemin base
' folder and the textfile fallback fields, and only the loaders for ListView2, ListView3 and
' ListView5 tell the user about a failure.
Imports WMPLib
Imports System.IO
Imports AxAcroPDFLib
Partial Public Class PrimaireDevoirLettreMot
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when the form first loads. Each path is chemin followed by a relative part that starts
    ''' with a backslash, so chemin is expected to name the base folder itself.
    ''' </summary>
    Private Sub PrimaireDevoirLettreMot_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption is set to the assembly name before any file is read, and it is set again
        ' before each later loader.
        Me.Text = My.Application.Info.AssemblyName


        ' The Boolean returned by each fill is ignored. A missing or unreadable file only shows up
        ' as an empty list, and then the indexed reads below throw; the loaders of ListView2,
        ' ListView3 and ListView5, which those reads need, show the error first.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' Matiere.txt needs at least two lines, because its second row is read near the end of
        ' this handler.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt", "|")

        Me.Text = My.Application.Info.AssemblyName
        ' The first line of Lecon.txt needs at least two fields, because that field is copied into
        ' LessonFait below.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt and every file loaded after QuestionLettreMot.txt go through loaders
        ' that drop their errors, so a problem with any of them only leaves that ListView empty or
        ' partly filled.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt", "|")
        Me.Text = My.Application.Info.AssemblyName
        ' QuestionLettreMot.txt fills ListView5, whose row i becomes the current question at the
        ' end of this handler.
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
        ' Question.txt is the last file read, so every ListView is filled before the controls are
        ' set up.
        Fill_TreeView17(chemin & "\SYVEBEX\Questionnaire\Devoir\Question.txt", "|")

        ' The three fixed levels are appended to whatever NiveauFait already holds, so they appear
        ' once only as long as Load runs once per form instance.
        NiveauFait.Items.Add("Les Voyelles")
        NiveauFait.Items.Add("Les Consonnes")
        NiveauFait.Items.Add("Formation des Mots")

        ' The form opens with the result images and texts, the timing controls and Reste hidden,
        ' and with masquer shown. The operation button, the answer button and the Reponse input
        ' start disabled.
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
        ' Date.Now is turned into text in the current culture's short date and long time format,
        ' so the label shows both the date and the time.
        DateDuJour.Text = Date.Now
        ' Copies the login text shown on Identification, so it must already hold the user's login
        ' when this form loads.
        NomUtilisateur.Text = Identification.Login.Text

        ' Items(1) is the second row, so a Matiere.txt with a single line makes this throw
        ' ArgumentOutOfRangeException. SubItems(0) is that row's first field, the same value as
        ' its Text.
        MatiereFait.Text = ListView2.Items(1).SubItems(0).Text
        ' SubItems(1) is the second field of the first Lecon.txt line. A line with no '|' has only
        ' SubItems(0), so this read throws.
        LessonFait.Text = ListView3.Items(0).SubItems(1).Text


        ' Takes the row at index i of ListView5 as the current question. i must lie between 0 and
        ' the row count minus one when Load runs.
        QuestionLettreMot = ListView5.Items(i)
    End Sub
    ''' <summary>
    ''' Reads one text file line by line into ListView1. It returns True once the read finishes
    ''' without an exception and False otherwise. Any exception is caught and dropped without a
    ''' message. At load it receives GestionDevoirPrimaire.txt. Without arguments, its default path
    ''' starts with a backslash and so resolves from the root of the current drive.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItem As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Line As String
        Try
            Line = ""
            ' Len returns 0 for both an empty string and Nothing, so either one falls back to
            ' textfile1.
            If Len(sPath) = 0 Then
                sPath = textfile1
            End If
            ' The separator argument is overwritten here, so fields are always split on '|'
            ' whatever the caller passes.
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ' Only the Details view shows each item's subitems as columns; the other views
                ' show just the first field of each row.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at the end of the stream. The If skips that final value
                ' and the loop then ends. An empty line still yields a row holding one empty
                ' field.
                Do
                    Line = TreeView_file_streamReader.ReadLine()
                    If Not Line Is Nothing Then
                        ' Example: 'Lecture|Voyelles|3' gives three fields, which become the item
                        ' text 'Lecture' plus two subitems. 'a|b|' also gives three fields, the
                        ' last one empty.
                        Tableau = Line.Split(sSeperator)
                        lviItem = New ListViewItem(Tableau)
                        ' Rows are appended without clearing the list first, so calling this again
                        ' for the same file adds every row a second time.
                        ListView1.Items.Add(lviItem)
                    End If
                Loop Until Line Is Nothing
                TreeView_file_streamReader.Close()
            End If
            ' Reached only when nothing above threw, so True means the reader was opened and read
            ' to its end.
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, but it fills ListView2 and falls back to textfile2 when the path is
    ''' empty. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                ' With an empty or Nothing path, the fallback is textfile2.
                sPath = textfile2
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' Each line of Matiere.txt becomes one row in file order, so row 1 read by
                        ' Load is the file's second line.
                        ListView2.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
            ' Shows the exception text, such as a file-not-found message, after which the method
            ' returns False and Load goes on to the next loader.
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Same as Fill_TreeView, but it fills ListView3 and falls back to textfile3 when the path is
    ''' empty. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                ' With an empty or Nothing path, the fallback is textfile3.
                sPath = textfile3
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' Lines keep their file order, so row 0 of ListView3 is the first line of
                        ' Lecon.txt.
                        ListView3.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
            ' A failure here is reported but not fatal to this method; Load still throws
            ' afterwards when it reads row 0 of the empty list.
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView4 from OptionResultat.txt at load, using textfile4 for an empty path. Errors
    ''' are dropped silently and only show as a False return.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' Every field after the first becomes a subitem, so rows with different
                        ' field counts give rows of different lengths in ListView4.
                        ListView4.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but it fills ListView5 and falls back to textfile5 when the path is
    ''' empty. A read error is shown to the user.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                ' With an empty or Nothing path, the fallback is textfile5.
                sPath = textfile5
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' Rows keep the file's line order, so index i used in Load is the
                        ' zero-based line number in QuestionLettreMot.txt.
                        ListView5.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
            ' After this message ListView5 is empty or partial, so the read of row i at the end of
            ' Load can throw.
            MsgBox(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView6 from QuestionArticleGenre.txt at load, using textfile6 for an empty path.
    ''' Any exception is swallowed and only shows as a False return.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' A line ending in '|' gives a trailing empty subitem, which still counts
                        ' towards the row's SubItems.
                        ListView6.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView7 from QuestionAntoSynoHomo.txt at load, using textfile7 for an empty path.
    ''' Failures give False and no message.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView7.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView8 from QuestionPresentFuturImparfait.txt at load, using textfile8 for an empty
    ''' path. Failures are silent, and the return value is ignored by Load.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' Blank lines in the file still become rows, each with one empty field, so
                        ' row indexes match line numbers.
                        ListView8.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView9 from QuestionPasseSimpleComposePlusque.txt at load, using textfile9 for an
    ''' empty path. Failures are silent.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView9.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView10 from QuestionPronom.txt at load, using textfile10 for an empty path. Errors
    ''' are caught and dropped.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView10.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView11 from QuestionAccord.txt at load, using textfile11 for an empty path. Errors
    ''' are caught and dropped.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView11.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView12 from QuestionAnalyseGrammaticale.txt at load, using textfile12 for an empty
    ''' path. It returns False without a message on any error.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView12.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Fills ListView13 from QuestionOrthographeAdverbe.txt at load, using textfile13 for an empty
    ''' path. Errors are silent.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile13
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView13.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView14 from QuestionVerbe.txt at load, using textfile14 for an empty path. Errors
    ''' are silent.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView14.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView15 from QuestionAdjectifs.txt at load, using textfile15 for an empty path.
    ''' Errors are silent.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile15
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView15.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView16 from Nom.txt at load, using textfile16 for an empty path. Errors are
    ''' silent.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ListView16.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills ListView17 from Question.txt, the last file Load reads, using textfile17 for an empty
    ''' path. Errors are caught and dropped, and it returns False.
    ''' </summary>
    Private Function Fill_TreeView17(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim lviItemm As ListViewItem
        Dim Tableau() As String
        Dim oListLines As New ArrayList
        Dim bReturn As Boolean = False
        Dim TreeView_file_streamReader As System.IO.StreamReader
        Dim Liney As String
        Try
            Liney = ""
            If Len(sPath) = 0 Then
                sPath = textfile17
            End If
            sSeperator = "|"
            TreeView_file_streamReader = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) Then
                ListView17.View = View.Details
                ListView17.GridLines = True
                ListView17.FullRowSelect = True
                Do
                    Liney = TreeView_file_streamReader.ReadLine()
                    If Not Liney Is Nothing Then
                        Tableau = Liney.Split(sSeperator)
                        lviItemm = New ListViewItem(Tableau)
                        ' Like every loader here, it appends rows to whatever the list already
                        ' holds, so ListView17 keeps earlier rows if this runs more than once.
                        ListView17.Items.Add(lviItemm)
                    End If
                Loop Until Liney Is Nothing
                TreeView_file_streamReader.Close()
            End If
            bReturn = True
        Catch ex As Exception
        End Try
        Return bReturn
    End Function
End Class
