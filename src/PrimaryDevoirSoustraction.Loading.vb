' Fills a form's list views from pipe-delimited text files when the form loads, then picks single
' rows out of them for the current exercise. Load calls one fill function per file in a fixed
' order, and only afterwards takes the subject, lesson, question and name rows from the lists by
' index. Each fill function opens its file with a StreamReader and turns every line into one
' ListViewItem whose columns are the fields between '|' characters. It returns a Boolean that is
' True only when the read got through without an exception. The filled lists are the shared state:
' the row reads at the end of Load expect the needed rows to be there once the fills have
' returned.
Imports System.IO

Partial Public Class PrimaryDevoirSoustraction
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents, which lets a method bind to their events with a Handles clause; Load
    ''' does not touch these six headers.
    ''' </summary>
    Friend WithEvents ColumnHeader333 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader334 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader335 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader336 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader337 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader338 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Hidden at load together with Chrono, so neither timer display shows in the form's initial
    ''' state.
    ''' </summary>
    Friend WithEvents TempsFini As System.Windows.Forms.Label

    ''' <summary>
    ''' Every list is filled from its text file before any of them is read below, and the reads from
    ''' MatiereFait onward depend on that order. The Fill results are ignored, except those of the
    ''' question files that Load reads rows of (Fill_TreeView5 to Fill_TreeView12): these show a
    ''' missing or unreadable file in a message box, and the form then closes.
    ''' </summary>
    Private Sub PrimaryDevoirSoustraction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption is the assembly name; each later reassignment writes the same value, so the
        ' caption stays the same while the lists fill.
        Me.Text = My.Application.Info.AssemblyName
        ' Every path is chemin plus a fixed tail that starts with a backslash, so chemin must name
        ' the folder that holds SYVEBEX. Because the path passed is never empty here, the textfile
        ' fallback inside each fill function does not apply at load.
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' The result is discarded, so a missing Matiere.txt is not reported: ListView2 stays empty
        ' and the later read of its row 0 throws instead.
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' Lecon.txt needs at least two lines, because LessonFait later reads row 1, not row 0.
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' OptionResultat.txt goes to ListView4, which Load itself does not read after filling.
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' Exit Sub is what stops the handler. Close only starts closing the form and then returns,
        ' so without the exit the row reads below would run against lists that may be empty.
        If Not Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAddition.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionAdditionN3.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplication.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionMultiplicationN3.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionSoustraction.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionSoustractionN3.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivision.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        If Not Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionDivisionN3.txt") Then Me.Close() : Exit Sub
        Me.Text = My.Application.Info.AssemblyName
        ' The last question files are filled with their results ignored. A failure here leaves
        ' ListView13 to ListView15 empty or partial, shows no message, and Load carries on.
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionChampN3.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName
        ' Unlike the other calls, this one passes the separator explicitly.
        Fill_TreeView16(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt", "|")
        ' Levels 1 to 3 are offered as strings, so code that reads NiveauFait's choice gets text,
        ' not numbers.
        NiveauFait.Items.Add("1")
        NiveauFait.Items.Add("2")
        NiveauFait.Items.Add("3")
        ' Feedback for both outcomes (image and text), the timer and the time-up label all start
        ' hidden, and masquer is shown instead.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False
        Chrono.Visible = False
        TempsFini.Visible = False
        masquer.Visible = True
        ' Both buttons and the answer field start disabled, so nothing can be submitted from the
        ' initial state.
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False
        ' CStr renders Date.Now with the current culture's date and time formats, so the text
        ' differs between machines with different regional settings.
        DateDuJour.Text = CStr(Date.Now)
        ' The user name is copied once from Identification's Login control; later edits there do
        ' not update this label.
        NomUtilisateur.Text = Identification.Login.Text
        ' SubItems(0) is the item's own text, which is the first '|' field of the first line of
        ' Matiere.txt. An empty ListView2 makes Items.Item(0) throw ArgumentOutOfRangeException,
        ' and nothing in Load catches it.
        MatiereFait.Text = ListView2.Items.Item(0).SubItems(0).Text
        ' Row index 1 is the second line of Lecon.txt; a file with a single line makes this throw
        ' in the same way.
        LessonFait.Text = ListView3.Items.Item(1).SubItems(0).Text

        ' Each index field (i, y, z, k, x, p, m, n, u) must lie between 0 and Count - 1 of its
        ' list when Load runs. For example, with three lines in QuestionAddition.txt only i = 0, 1
        ' or 2 is valid, and i = 3 throws ArgumentOutOfRangeException.
        QuestionAddition = ListView5.Items.Item(i)
        QuestionAdditionN3 = ListView6.Items.Item(y)
        QuestionMultiplication = ListView7.Items.Item(z)
        QuestionMultiplicationN3 = ListView8.Items.Item(k)
        PrimaryQuestionSoustraction = ListView9.Items.Item(x)
        PrimaryQuestionSoustractionN3 = ListView10.Items.Item(p)
        QuestionDivision = ListView11.Items.Item(m)
        QuestionDivisionN3 = ListView12.Items.Item(n)
        ' Nom is read from ListView16 in the same way as the question rows, so index u follows the
        ' same range rule.
        Nom = ListView16.Items.Item(u)

    End Sub

    ''' <summary>
    ''' The caller's separator is overwritten with '|' inside, so only the path argument changes
    ''' what is read. An empty path switches to textfile1.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        ' Success starts False and becomes True only when the Try block runs to its end, so any
        ' exception yields False.
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            ' Len of a Nothing string is 0 in Visual Basic, so both Nothing and an empty path fall
            ' back to textfile1.
            If Len(sPath) = 0 Then sPath = textfile1
            sSeperator = "|"
            ' The reader is created before the existence test, so a missing file throws
            ' FileNotFoundException here. Control then goes straight to the Catch, with Success
            ' still False.
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ' Details view is what shows the split fields as separate columns; GridLines and
                ' FullRowSelect only change drawing and selection.
                ListView1.View = View.Details
                ListView1.GridLines = True
                ListView1.FullRowSelect = True
                ' ReadLine returns Nothing at the end of the stream, which skips the final add and
                ' ends the loop; an empty file yields no rows and still returns True.
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        ' Example: the line 'a|b|c' splits into three strings. New ListViewItem
                        ' uses 'a' as the item text, which is SubItems(0), and adds 'b' and 'c' as
                        ' SubItems(1) and SubItems(2). A blank line still gives one empty string
                        ' and so one empty row.
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ' Rows are appended to whatever ListView1 already holds; the list is not
                        ' cleared first, so calling this twice doubles the rows.
                        ListView1.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                ' The reader is closed here after the last line, on the path that runs without an
                ' exception.
                myStream.Close()
            End If

            ' Reaching this line means the file was opened and read to its end.
            Success = True

        Catch ex As Exception

        End Try
        ' Load discards this result for GestionDevoirPrimaire.txt.
        Return Success
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView2 with textfile2 as the fallback. The empty Catch
    ''' means a failed read leaves ListView2 empty or partly filled, with no message.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile2
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ' Rows added before an exception stay in ListView2 even though the
                        ' function then returns False.
                        ListView2.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView3 with textfile3 as the fallback; LessonFait
    ''' depends on the second row produced here.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile3
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView3.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView4 with textfile4 as the fallback; errors end
    ''' silently in the empty Catch.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile4
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView4.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView5, with textfile5 as the fallback. At load it
    ''' receives QuestionAddition.txt, and the list must be non-empty for QuestionAddition to be
    ''' set.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile5
            sSeperator = "|"
            ' When the file is missing, the constructor's exception message is the text that the
            ' message box below displays.
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView5.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            ' The box is modal, so Load waits here until it is dismissed; then False is returned
            ' and Load closes the form.
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView6, with textfile6 as the fallback. It is read
    ''' at load through index y.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile6
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ' Items added before a failure stay in ListView6 even though the function
                        ' returns False.
                        ListView6.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView7, with textfile7 as the fallback. It is read
    ''' at load through index z.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"
            ' textfile7 is used only for an empty path, and Load always passes a non-empty one.
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView7.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView8, with textfile8 as the fallback. It is read
    ''' at load through index k.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ' Each row gets as many subitems as its line has fields; shorter lines
                        ' give shorter rows, and nothing is padded.
                        ListView8.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView9, with textfile9 as the fallback. At load it
    ''' holds the subtraction questions from PrimaryQuestionSoustraction.txt, read through index x.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        ' CChar takes the first character of sSeperator, so splitting always works
                        ' on one character.
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView9.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView10, with textfile10 as the fallback. At load it
    ''' holds the level 3 subtraction questions, read through index p.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        ' Split keeps spaces around fields, so the line 'x | y' yields 'x ' and '
                        ' y' as column texts.
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView10.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView11, with textfile11 as the fallback. It is read
    ''' at load through index m.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView11.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            ' The Catch takes every Exception, so an error raised by the list view calls is shown
            ' in the same way as a file error.
            MessageBox.Show(ex.Message)

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same behaviour as Fill_TreeView, for ListView12, with textfile12 as the fallback. It is read
    ''' at load through index n.
    ''' Unlike Fill_TreeView, it shows a read error in a message box.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView12.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        ' This is the last result that Load checks; the fills after it run unchecked.
        Return Success
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView13 with textfile13 as the fallback. Load reads no
    ''' row of ListView13, so an empty list causes no error during load.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView13.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            ' Reaching here means QuestionChamp.txt was read to its end; Load ignores the value
            ' either way.
            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView14 with textfile14 as the fallback; errors are
    ''' swallowed by the empty Catch.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ' As in the other fills, rows are appended without clearing, so repeated
                        ' calls add the file's lines again.
                        ListView14.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception

        End Try
        Return Success
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView, for ListView15 with textfile15 as the fallback; Load reads no
    ''' row of this list.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean

        Dim sSplit() As String
        Dim aList As New ArrayList
        Dim Success As Boolean = False

        Try
            Dim itm As ListViewItem
            Dim myStream As StreamReader
            Dim line As String = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"
            myStream = New StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True
                Do
                    line = myStream.ReadLine
                    If Not line Is Nothing Then
                        sSplit = line.Split(CChar(sSeperator))
                        itm = New ListViewItem(sSplit)
                        ListView15.Items.Add(itm)
                    End If
                Loop While Not line Is Nothing

                myStream.Close()
            End If

            Success = True

        Catch ex As Exception

        End Try
        ' The result is returned, but Load does not check it.
        Return Success
    End Function

End Class
