' Partial form class for an addition exercise: it loads pipe-separated text files into list views
' and sets up a new question when a level is picked in NiveauFait. Each Fill_TreeView function
' reads one file line by line and adds one row per line to its own list view. The level handler
' then starts Timer1, resets the feedback controls and answer boxes, and draws two random operands
' whose range depends on the level. It also picks one random row from each question list and
' builds the question text in OperationFait. The letter fields carry each list's row count and
' then the random index, so the lists must be filled before any level is chosen.
Partial Public Class PrimaireDevoirAddition
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields start as a list's row count and are then turned into a random row index: i for
    ''' ListView5, y for ListView6, z for ListView7, p for ListView10, q for ListView14, k for
    ''' ListView8, m for ListView11, n for ListView12 and o for ListView13. They are form fields, so
    ''' they keep their last value after the handler returns.
    ''' </summary>
    Dim i As Integer
    Dim y As Integer
    Dim z As Integer
    Dim p As Integer
    Dim q As Integer
    Dim k As Integer
    Dim m As Integer
    Dim n As Integer
    Dim o As Integer

    ''' <summary>
    ''' x holds the count and then the random index for ListView9, r for ListView15 and u for
    ''' ListView16, in the same way as the fields above.
    ''' </summary>
    Dim x As Integer
    Dim r As Integer
    Dim u As Integer

    Friend WithEvents Nombre1 As System.Windows.Forms.TextBox
    Friend WithEvents Nombre2 As System.Windows.Forms.TextBox
    Friend WithEvents ReponseOk As System.Windows.Forms.TextBox
    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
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
    ''' Column 2 of this list's first row gives the starting text of Chrono at every level, so row 0
    ''' needs at least three fields.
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
    ''' <summary>
    ''' Receives the question text that the level handler builds from the picked rows and the two
    ''' operands.
    ''' </summary>
    Friend WithEvents OperationFait As System.Windows.Forms.TextBox
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Reads a pipe-separated file into ListView7, one row per line, and returns True only when the
    ''' whole file was read. Any exception is caught and turned into False, and rows added before
    ''' the failure stay in the list.
    ''' </summary>
    Private Function Fill_TreeView7( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
      ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            ' The default path is not empty, so the textfile7 fallback is used only when a caller
            ' passes an empty string.
            If Len(sPath) = 0 Then sPath = textfile7
            ' The separator argument is overwritten here, so every call splits on the pipe
            ' character whatever the caller passed.
            sSeperator = "|"

            ' The constructor throws on a missing or unreadable file. The Catch then makes the
            ' function return False, and ListView7 is left as it was.
            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ' Details view with full-row select is what shows each field as its own column,
                ' with the whole row highlighted together.
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                ' ReadLine returns Nothing at end of file. The inner test stops that Nothing from
                ' being split on the last pass, and the loop condition then ends the reading. An
                ' empty line still gives a row with empty text.
                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        ' "a|b|c" gives three fields. The first becomes the item text, which is
                        ' SubItems(0), and the others become SubItems(1) and SubItems(2). A line
                        ' with no pipe gives a one-column row.
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ' Rows are appended and never cleared, so a second call doubles the rows.
                        ' That also raises the Count the level handler scales to draw an index.
                        ListView7.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                ' The reader is closed only on this normal path. An exception thrown while reading
                ' skips the Close.
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        ' False means the file could not be opened or a read failed. True means the whole file was
        ' read.
        Return bReturn
    End Function
    ''' <summary>
    ''' Same steps as Fill_TreeView7, but the target is ListView8 and an empty path falls back to
    ''' textfile8. The rows appended here are the pool for QuestionMultiplicationN3.
    ''' </summary>
    Private Function Fill_TreeView8( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|" _
     ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile8
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView8.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView9, falling back to textfile9 for an empty path. Its rows are the pool drawn
    ''' through x for QuestionSoustraction.
    ''' </summary>
    Private Function Fill_TreeView9( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
      ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile9
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView9.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView10, falling back to textfile10. Its rows are the pool drawn through p for
    ''' QuestionSoustractionN3, and repeated calls keep appending.
    ''' </summary>
    Private Function Fill_TreeView10( _
      Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
      Optional ByVal sSeperator As String = "|" _
     ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile10
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView10.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView11, falling back to textfile11. Its rows are the pool drawn through m for
    ''' QuestionDivision.
    ''' </summary>
    Private Function Fill_TreeView11( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
      ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile11
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView11.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView12, falling back to textfile12. Its rows are the pool drawn through n for
    ''' QuestionDivisionN3.
    ''' </summary>
    Private Function Fill_TreeView12( _
    Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|" _
   ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile12
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView12.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView13, falling back to textfile13. The level handler only computes the index o
    ''' from this list's count and does not read a row from it.
    ''' </summary>
    Private Function Fill_TreeView13( _
   Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|" _
  ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile13
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView13.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView14, falling back to textfile14. As with ListView13, the handler derives q from
    ''' its count without reading a row.
    ''' </summary>
    Private Function Fill_TreeView14( _
    Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
    Optional ByVal sSeperator As String = "|" _
   ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile14
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView14.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView15, falling back to textfile15. The handler derives r from its count without
    ''' reading a row.
    ''' </summary>
    Private Function Fill_TreeView15( _
       Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
       Optional ByVal sSeperator As String = "|" _
      ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile15
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView15.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Loads ListView16, falling back to textfile16. Level 2 puts the first column of the row drawn
    ''' from this list at the start of its question text.
    ''' </summary>
    Private Function Fill_TreeView16( _
   Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", _
   Optional ByVal sSeperator As String = "|" _
  ) As Boolean
        Dim aryData() As String
        Dim aryList As New System.Collections.ArrayList()
        Dim bReturn As Boolean = False

        Try
            Dim lvItem As ListViewItem
            Dim sr As System.IO.StreamReader
            Dim sLine As String
            sLine = ""
            If Len(sPath) = 0 Then sPath = textfile16
            sSeperator = "|"

            sr = New System.IO.StreamReader(sPath)
            If System.IO.File.Exists(sPath) = True Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    sLine = sr.ReadLine
                    If sLine IsNot Nothing Then
                        aryData = sLine.Split(sSeperator)
                        lvItem = New ListViewItem(aryData)
                        ListView16.Items.Add(lvItem)
                    End If
                Loop Until sLine Is Nothing
                sr.Close()
            End If
            bReturn = True
        Catch ex As Exception

        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Each branch starts the timer, hides the success, failure and time-out controls, clears the
    ''' answer boxes and draws two operands. It then picks a random row from each question list and
    ''' writes the question into OperationFait. The branches differ in operand range, in which
    ''' columns form the text, and in whether the buttons are made visible.
    ''' </summary>
    Private Sub Niveau_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NiveauFait.SelectedIndexChanged
        ' The three tests are separate Ifs, but SelectedIndex has one value, so at most one branch
        ' runs. A cleared selection (-1) runs none of them.
        If NiveauFait.SelectedIndex = 0 Then
            ' The timer starts before any list is read, so it keeps running even if a later row
            ' lookup throws out of the handler.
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
            ' The level box is disabled here and this handler never enables it again. Both buttons
            ' are also left disabled, so a new level cannot be picked from this code path.
            NiveauFait.Enabled = False

            ' Clearing both answer boxes and their checks keeps results from the previous question
            ' from staying on screen.
            ReponseOk.Text = ""
            Reponse.Text = ""
            Reponse2.Text = ""
            Reponse2Ok.Text = ""


            ' Randomize seeds Rnd from the system timer, so each level pick draws a different
            ' sequence.
            Randomize()
            ' Rnd is in [0, 1), so Int(25 * Rnd) gives 0 to 24. For example, Rnd 0.6 gives 15. The
            ' number is converted to text implicitly when assigned.
            Nombre1.Text = Int(25 * (Rnd() + 0))
            Nombre2.Text = Int(25 * (Rnd() + 0))

            ' Each index read below starts at the row count of its list and is then scaled by Rnd.
            ' An empty list leaves 0 here, Int(0 * Rnd) is 0, and Items(0) throws out of this
            ' handler, which has no Catch. ListView5 to ListView12 and ListView16 therefore need
            ' at least one row before any level is picked, even the lists that level never reads.
            i = ListView5.Items.Count
            y = ListView6.Items.Count
            z = ListView7.Items.Count
            k = ListView8.Items.Count
            x = ListView9.Items.Count
            p = ListView10.Items.Count
            m = ListView11.Items.Count
            n = ListView12.Items.Count
            ' Count - 1 here means that, after scaling, o, q and r run from 0 to Count - 2; with 4
            ' rows the result is 0, 1 or 2. For an empty list the start is -1, and because Int
            ' rounds down the result is -1 unless Rnd returns 0.
            o = ListView13.Items.Count - 1
            q = ListView14.Items.Count - 1
            r = ListView15.Items.Count - 1
            u = ListView16.Items.Count


            ' Rnd is in [0, 1), so Int(i * Rnd) runs from 0 to Count - 1. With 5 rows, i is 5 and
            ' the index is 0 to 4. A single-row list always gives 0.
            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' All nine rows are drawn at every level, even though each branch builds its text from
            ' only one or two of them.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)


            ' The first column of the picked addition row is joined with no space to "a + b". With
            ' column text T and operands 7 and 12, the result is "T7 + 12".
            OperationFait.Text = QuestionAddition.SubItems(0).Text & Nombre1.Text & " + " & Nombre2.Text

        End If
        ' Level 1 uses the same operand range as level 0, but it also shows both buttons and
        ' builds the text from three columns of the addition row.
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
            ' Level 0 never sets Visible on these buttons, so they keep whatever visibility they
            ' had when level 0 runs after a level that hid them elsewhere.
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
            Nombre1.Text = Int(25 * (Rnd() + 0))
            Nombre2.Text = Int(25 * (Rnd() + 0))


            ' The draws below repeat level 0 exactly: each list's Count is scaled by Rnd into an
            ' index from 0 to Count - 1.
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

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            ' The same ListView5 row drives level 1, but columns 1 to 3 are read instead of column
            ' 0, so each row needs at least four fields.
            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The operands are placed between column texts. With columns 1, 2 and 3 holding A, B
            ' and C and operands 3 and 20, the result is "A3B20C". A row with fewer than four
            ' fields makes SubItems(3) throw.
            OperationFait.Text = QuestionAddition.SubItems(1).Text & Nombre1.Text & QuestionAddition.SubItems(2).Text & Nombre2.Text & QuestionAddition.SubItems(3).Text

        End If

        ' Level 2 draws four- and five-digit operands and builds its text from ListView16 and the
        ' ListView6 row instead of ListView5.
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
            ' Int(10000 * Rnd) gives 0 to 9999, and adding 1000 makes it 1000 to 10999. For
            ' example, Rnd 0.25 gives 2500 + 1000 = 3500.
            Nombre1.Text = Int(10000 * (Rnd() + 0)) + 1000
            Nombre2.Text = Int(10000 * (Rnd() + 0)) + 1000

            ' The counts, and the draws that scale them, are the same for all three levels, so a
            ' level's choice affects only the operand range and the question text.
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

            i = Int(i * (Rnd() + 0))
            y = Int(y * (Rnd() + 0))
            z = Int(z * (Rnd() + 0))
            k = Int(k * (Rnd() + 0))
            x = Int(x * (Rnd() + 0))
            p = Int(p * (Rnd() + 0))
            m = Int(m * (Rnd() + 0))
            n = Int(n * (Rnd() + 0))
            o = Int(o * (Rnd() + 0))
            q = Int(q * (Rnd() + 0))
            r = Int(r * (Rnd() + 0))
            u = Int(u * (Rnd() + 0))

            QuestionAddition = ListView5.Items(i)
            QuestionAdditionN3 = ListView6.Items(y)
            QuestionMultiplication = ListView7.Items(z)
            QuestionMultiplicationN3 = ListView8.Items(k)
            QuestionSoustraction = ListView9.Items(x)
            QuestionSoustractionN3 = ListView10.Items(p)
            QuestionDivision = ListView11.Items(m)
            QuestionDivisionN3 = ListView12.Items(n)
            Nom = ListView16.Items(u)

            ' The text starts with the first column of the ListView16 row, followed by ListView6
            ' columns 0, 1 and 2 placed around the operands. With N, A, B, C and operands 3500 and
            ' 1200, the result is "NA3500B1200C". Each ListView6 row needs three fields.
            OperationFait.Text = Nom.SubItems(0).Text & QuestionAdditionN3.SubItems(0).Text & Nombre1.Text & QuestionAdditionN3.SubItems(1).Text & Nombre2.Text & QuestionAdditionN3.SubItems(2).Text

        End If
    End Sub
End Class
