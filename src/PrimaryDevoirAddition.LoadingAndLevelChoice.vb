' Loads pipe-delimited text files into the form's list views and builds a timed addition question
' when a difficulty level is picked. Each Fill_TreeView function reads one file line by line into
' its own list view, one row per line, and returns whether the read finished without an exception.
' The level handler relies on those lists already holding rows. It draws a random row from each
' list, keeps the picked rows in variables declared outside this code, and builds the question
' text from row fields and two random operands. The single-letter integer fields carry list sizes
' and then drawn indices between those steps.
Imports System.IO

Partial Public Class PrimaryDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' i, y, z, k, x, p, m, n and u are reused by the level handler. Each first holds the row count
    ''' of ListView5 to ListView12 or ListView16, then a random row index drawn from that count. As
    ''' form fields, the drawn indices stay set after the handler returns, until the next level
    ''' choice overwrites them.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    ''' <summary>
    ''' o, q and r take the counts of ListView13 to ListView15 minus one, so the drawn index lies in
    ''' 0 to count minus 2 and the last row is never chosen; with three rows, Int(2 * Rnd()) gives 0
    ''' or 1. On an empty list the value becomes −1, and −1 * Rnd() lies in (−1, 0], which Int
    ''' floors to −1 or 0. The handler looks none of these three lists up.
    ''' </summary>
    Dim o As Integer
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer

    ''' <summary>
    ''' Nombre1 and Nombre2 hold the two random operands as text, and the handler concatenates that
    ''' text straight into the question.
    ''' </summary>
    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Picking index 0, 1 or 2 here starts a round, and the handler then disables this box, so the
    ''' level cannot change while that round runs.
    ''' </summary>
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Row 0, third field, of this list gives the chrono's starting text at every level, so the
    ''' list needs at least one row with three fields before a level is picked.
    ''' </summary>
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents Reponse2Ok As System.Windows.Forms.TextBox
    Friend WithEvents ListView5 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Reads a text file into ListView7, one row per line, and returns True when the read ran
    ''' without an exception. The separator argument is overwritten with a pipe, so a
    ''' caller-supplied separator has no effect. A missing file makes the StreamReader constructor
    ''' throw, the empty Catch swallows it, and the result is False with the list unchanged.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            ' An empty path argument falls back to the form's textfile7 field instead of the
            ' default path.
            If Len(sPath) = 0 Then sPath = textfile7
            sSeperator = "|"

            ' The file is opened before the File.Exists check, so a missing file never reaches
            ' that check and leaves through the Catch instead.
            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        ' A line such as a|b|c splits into three fields. An empty line still
                        ' yields one empty field, so it becomes a blank row rather than being
                        ' skipped.
                        arrLine = sInputLine.Split(sSeperator)

                        ' The first field becomes the row's text and SubItems(0), and the rest
                        ' follow as SubItems(1) onward, which is the indexing the level handler
                        ' uses.
                        objSubItem = New ListViewItem(arrLine)
                        ' Rows are appended without clearing the list first, so loading the same
                        ' file twice shows each line twice and raises the count the handler draws
                        ' from.
                        ListView7.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            ' This line is also reached when File.Exists is False, so True means no exception was
            ' raised, not that rows were added.
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView8, with textfile8 as the empty-path fallback. Because the separator is fixed
    ''' to a pipe, a file using another delimiter loads each whole line as a single field.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView8.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView9, falling back to textfile9 for an empty path. An existing file with no lines
    ''' still returns True and leaves the list as it was, so True says nothing about how many rows
    ''' were added.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView9.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView10, using textfile10 when the path is empty. Every loader here has the same
    ''' default path, so a call without arguments fills this list with the same rows as the others.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView10.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView11. If an exception occurs partway through the read, the rows added so far
    ''' stay in the list, yet the function returns False.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView11.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView12. The default path begins with a backslash, so on Windows it resolves
    ''' against the root of the current drive, not the program folder.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView12.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView13. The handler counts these rows with one subtracted but does not look any of
    ''' them up.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView13.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView14, using textfile14 when the path is empty. Like ListView13 and ListView15,
    ''' it feeds only the count-minus-one draw in the handler.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView14.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView15. Reading stops only when ReadLine returns Nothing at end of file, so a last
    ''' line without a line break is still read as a row.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView15.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Loads ListView16. Its randomly drawn row supplies the opening field of the level 2 question,
    ''' and every line yields at least one field, which is all that level reads from it.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = _
    "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|") As Boolean

        Dim arrLine() As String, arrData As New ArrayList, blnDataOK As Boolean = False
        Dim objSubItem As ListViewItem
        Dim objStreamReader As System.IO.StreamReader, sInputLine As String

        Try
            sInputLine = ""

            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            objStreamReader = New System.IO.StreamReader(sPath)

            If File.Exists(sPath) Then

                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    sInputLine = objStreamReader.ReadLine()

                    If sInputLine IsNot Nothing Then
                        arrLine = sInputLine.Split(sSeperator)

                        objSubItem = New ListViewItem(arrLine)
                        ListView16.Items.Add(objSubItem)
                    End If

                Loop While (sInputLine IsNot Nothing)

                objStreamReader.Close()

            End If
            blnDataOK = True
        Catch objException As Exception
        End Try

        Return blnDataOK

    End Function

    ''' <summary>
    ''' Starts a timed round when a level is picked. It resets the result display, locks the level
    ''' box, draws two operands and one row from each question list, and writes the question into
    ''' OperationFait. The three level blocks are separate Ifs, but SelectedIndex holds one value,
    ''' so at most one runs, and index −1 or anything above 2 changes nothing.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged

        If NiveauFait.SelectedIndex = 0 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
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
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            ' Randomize with no argument reseeds Rnd from the system timer each time a level is
            ' chosen.
            Randomize()
            ' Rnd returns a value from 0 up to but not including 1, so Int(25 * Rnd()) gives 0 to
            ' 24. For example, Rnd = 0.5 gives 12.5, truncated to 12. The number is stored as
            ' text.
            Nombre1.Text = Int(25 * Rnd() + 0)
            Nombre2.Text = Int(25 * Rnd() + 0)

            ' Each of ListView5 to ListView12 and ListView16 must hold at least one row. With
            ' none, Count is 0, the drawn index is 0, and the Items lookup
            ' below throws. Every list is looked up even though this level's wording uses only
            ' ListView5, so an empty list for another operation still stops the round.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            ' Int(count * Rnd()) maps Rnd onto 0 to count minus 1. With 4 rows and Rnd = 0.8, 3.2
            ' becomes index 3, the last row.
            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            ' The drawn rows are stored in variables declared outside this method, so they outlive
            ' it and are replaced on each level choice.
            PrimaryQuestionAddition = ListView5.Items(i)
            PrimaryQuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' Level 0 uses only the first field of the drawn ListView5 row and adds the plus sign
            ' itself. A row starting with A and operands 7 and 12 give A7 + 12, with no space
            ' inserted after the field.
            OperationFait.Text = PrimaryQuestionAddition.SubItems(0).Text + Nombre1.Text + " + " + Nombre2.Text

        End If

        ' Level 1 differs from level 0 by making both buttons visible again and by building the
        ' question from three later fields of the same ListView5 row.
        If NiveauFait.SelectedIndex = 1 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            Reponse.Enabled = True
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            Randomize()
            Nombre1.Text = Int(25 * Rnd() + 0)
            Nombre2.Text = Int(25 * Rnd() + 0)

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            PrimaryQuestionAddition = ListView5.Items(i)
            PrimaryQuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)
            ' The operands sit between fields 1, 2 and 3 of the row, so each ListView5 row needs
            ' at least four fields, or SubItems throws. Fields A|B|C|D with operands 3 and 8 give
            ' B3C8D.
            OperationFait.Text = PrimaryQuestionAddition.SubItems(1).Text + Nombre1.Text + PrimaryQuestionAddition.SubItems(2).Text + Nombre2.Text + PrimaryQuestionAddition.SubItems(3).Text

        End If

        ' Level 2 uses larger operands and takes its wording from ListView6 and ListView16 rather
        ' than ListView5.
        If NiveauFait.SelectedIndex = 2 Then

            Timer1.Start()
            Chrono.Text = ListView4.Items(0).SubItems(2).Text
            ImageRater.Visible = False
            ImageTrouver.Visible = False
            TexteRater.Visible = False
            TexteTrouver.Visible = False
            TempsFini.Visible = False
            masquer.Visible = False
            BtnOperation.Visible = True
            BtnReponse.Visible = True
            Reponse.Enabled = True
            BtnOperation.Enabled = False
            BtnReponse.Enabled = False
            Chrono.Visible = True
            NiveauFait.Enabled = False

            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""

            Randomize()
            ' Int(10000 * Rnd()) gives 0 to 9999, so adding 1000 puts each operand in 1000 to
            ' 10999. For example, Rnd = 0.25 gives 2500 + 1000 = 3500.
            Nombre1.Text = Int(10000 * Rnd() + 0) + 1000
            Nombre2.Text = Int(10000 * Rnd() + 0) + 1000

            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count

            i = Int(i * Rnd() + 0)
            y = Int(y * Rnd() + 0)
            z = Int(z * Rnd() + 0)
            k = Int(k * Rnd() + 0)
            x = Int(x * Rnd() + 0)
            p = Int(p * Rnd() + 0)
            m = Int(m * Rnd() + 0)
            n = Int(n * Rnd() + 0)
            o = Int(o * Rnd() + 0)
            q = Int(q * Rnd() + 0)
            r = Int(r * Rnd() + 0)
            u = Int(u * Rnd() + 0)

            PrimaryQuestionAddition = ListView5.Items(i)
            PrimaryQuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The question opens with the first field of the ListView16 row, then interleaves
            ' fields 0, 1 and 2 of the ListView6 row with the operands, so ListView6 rows need
            ' three fields. A ListView16 row N, a ListView6 row X|Y|Z and operands 1500 and 2000
            ' give NX1500Y2000Z.
            OperationFait.Text = Nom.SubItems(0).Text + PrimaryQuestionAdditionN3.SubItems(0).Text + Nombre1.Text + PrimaryQuestionAdditionN3.SubItems(1).Text + Nombre2.Text + PrimaryQuestionAdditionN3.SubItems(2).Text

        End If

    End Sub

End Class
