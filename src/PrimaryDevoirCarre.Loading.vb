' Prepares the form when it loads by reading fifteen pipe-delimited text files into the fifteen
' lists ListView1 to ListView15, one Fill_TreeViewN function per list, and then setting the
' starting state of the controls. Each Fill function opens its file, splits every line on "|" and
' appends one ListViewItem per line. It returns True when no exception was raised and False
' otherwise. Load must run all the fills before it reads fixed rows from them: row 0 of ListView2,
' row 7 of ListView3, row o of ListView13 and row r of ListView15. Fill_TreeView16 follows the
' same pattern for ListView16.
Imports System.IO

Partial Public Class PrimaryDevoirCarre
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader


    ''' <summary>
    ''' Row index that Load uses to pick an item from ListView13; an Integer field starts at 0, and
    ''' nothing in this file assigns it, so Load reads the first row of PrimaryQuestionChamp.txt.
    ''' </summary>
    Dim o As Integer
    ''' <summary>
    ''' Row index that Load uses to pick an item from ListView15; like o it starts at 0 and is not
    ''' assigned in this file, so Load takes the first line of Nom.txt.
    ''' </summary>
    Dim r As Integer

    Friend WithEvents BtnReponse As System.Windows.Forms.Button
    Friend WithEvents BtnOperation As System.Windows.Forms.Button
    Friend WithEvents Reponse As System.Windows.Forms.TextBox
    Friend WithEvents NiveauFait As System.Windows.Forms.ComboBox
    Friend WithEvents ImageTrouver As System.Windows.Forms.PictureBox
    Friend WithEvents ImageRater As System.Windows.Forms.PictureBox
    Friend WithEvents TexteRater As System.Windows.Forms.Label
    Friend WithEvents TexteTrouver As System.Windows.Forms.Label
    Friend WithEvents Chrono As System.Windows.Forms.TextBox
    Friend WithEvents TempsFini As System.Windows.Forms.Label
    Friend WithEvents masquer As System.Windows.Forms.TextBox
    Friend WithEvents NomUtilisateur As System.Windows.Forms.Label
    Friend WithEvents MatiereFait As System.Windows.Forms.ComboBox
    Friend WithEvents LessonFait As System.Windows.Forms.ComboBox
    Friend WithEvents DateDuJour As System.Windows.Forms.Label
    ''' <summary>
    ''' Each ListViewN is filled only by the Fill_TreeViewN of the same number, which sets it to
    ''' Details view with grid lines and full-row selection before adding rows.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents Reponse2 As System.Windows.Forms.TextBox
    Friend WithEvents ListView16 As System.Windows.Forms.ListView
    Friend WithEvents ListView15 As System.Windows.Forms.ListView
    Friend WithEvents ListView14 As System.Windows.Forms.ListView
    Friend WithEvents ListView13 As System.Windows.Forms.ListView
    Friend WithEvents ListView12 As System.Windows.Forms.ListView
    Friend WithEvents ListView11 As System.Windows.Forms.ListView
    Friend WithEvents ListView10 As System.Windows.Forms.ListView
    Friend WithEvents ListView9 As System.Windows.Forms.ListView
    Friend WithEvents ListView8 As System.Windows.Forms.ListView
    Friend WithEvents ListView7 As System.Windows.Forms.ListView
    Friend WithEvents ListView6 As System.Windows.Forms.ListView
    Friend WithEvents ListView5 As System.Windows.Forms.ListView

    ''' <summary>
    ''' Runs once when the form loads: it fills the lists first, because the last four statements
    ''' index into them, and only then sets the controls' starting state.
    ''' </summary>
    Private Sub PrimaryDevoirCarre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The caption is set to the assembly name; the same assignment is repeated between the
        ' fills below.
        Me.Text = My.Application.Info.AssemblyName

        ' Each Fill call returns False on failure and the result is ignored here. That list stays
        ' empty, and the indexed reads below then throw (Matiere.txt, Lecon.txt,
        ' PrimaryQuestionChamp.txt and Nom.txt show their error in a message first).
        Fill_TreeView(chemin & "\SYVEBEX\Questionnaire\Devoir\GestionDevoirPrimaire.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView2(chemin & "\SYVEBEX\Questionnaire\Devoir\Matiere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView3(chemin & "\SYVEBEX\Questionnaire\Devoir\Lecon.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView4(chemin & "\SYVEBEX\Questionnaire\Devoir\OptionResultat.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView5(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionRectangle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView6(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCercle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView7(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTrapeze.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView8(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionPave.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView9(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionLosange.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView10(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionTriangle.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView11(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionSphere.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView12(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCylindre.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView13(chemin & "\SYVEBEX\Questionnaire\Devoir\PrimaryQuestionChamp.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView14(chemin & "\SYVEBEX\Questionnaire\Devoir\QuestionCommerce.txt")
        Me.Text = My.Application.Info.AssemblyName
        Fill_TreeView15(chemin & "\SYVEBEX\Questionnaire\Devoir\Nom.txt")

        ' The three choices get indexes 0, 1 and 2 in this order. Items are appended, not
        ' replaced, so they are added again each time Load runs on this form instance.
        NiveauFait.Items.Add("Perimeter")
        NiveauFait.Items.Add("Surface")
        NiveauFait.Items.Add("Calculation on the side")

        ' The form opens with no result shown: both the success and failure pictures and labels
        ' stay hidden.
        ImageRater.Visible = False
        ImageTrouver.Visible = False
        TexteRater.Visible = False
        TexteTrouver.Visible = False

        Chrono.Visible = False
        TempsFini.Visible = False

        ' masquer starts visible while the operation and answer buttons and the Reponse box start
        ' disabled, so nothing can be answered until another handler enables them.
        masquer.Visible = True
        BtnOperation.Enabled = False
        BtnReponse.Enabled = False
        Reponse.Enabled = False

        Reponse2.Visible = False

        ' CStr formats the current date and time using the current culture's short date and long
        ' time patterns.
        DateDuJour.Text = CStr(System.DateTime.Now)
        ' Copies the text of the Login control on Identification, so Identification must already
        ' hold the user's login when this form loads.
        NomUtilisateur.Text = Identification.Login.Text
        ' SubItems(0) is the item's own text, that is, the first field of the line. For a first
        ' line "Maths|x", the subject box shows "Maths". An empty Matiere.txt leaves ListView2
        ' without rows, and this read then throws.
        MatiereFait.Text = ListView2.Items(0).SubItems(0).Text
        ' Index 7 is the eighth line of Lecon.txt, so that file needs at least eight lines. With
        ' seven or fewer, Items(7) throws ArgumentOutOfRangeException and Load stops here, before
        ' the last two assignments.
        LessonFait.Text = ListView3.Items(7).SubItems(0).Text

        ' Takes the whole ListViewItem at row o rather than its text, so later code can read every
        ' field of that line through its SubItems.
        PrimaryQuestionChamp = ListView13.Items(o)

        ' Takes the ListViewItem at row r of ListView15 in the same way; with r at 0 this is the
        ' first line of Nom.txt.
        Nom = ListView15.Items(r)

    End Sub

    ''' <summary>
    ''' Reads a text file into ListView1 one row per line and returns True when no exception occurs.
    ''' Any exception is swallowed silently and gives False. Rows are added after those already
    ''' present.
    ''' </summary>
    Private Function Fill_TreeView(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                ' Load always passes a path made by appending a non-empty literal to chemin, so
                ' its length is never 0 there and textfile1 is used only by a call with an empty
                ' string.
                sPath = textfile1
            End If
            ' The sSeperator argument is overwritten here, so every caller gets "|" whatever it
            ' passes. CChar then takes this one character for Split.
            sSeperator = "|"
            ' The StreamReader constructor throws FileNotFoundException or
            ' DirectoryNotFoundException when the path is missing; control then jumps to Catch and
            ' the function returns False with the list untouched.
            objStreamReader = New StreamReader(sPath)
            ' The reader has already opened the file by this point, so the check passes for any
            ' path that got this far.
            If IO.File.Exists(sPath) Then
                ListView1.View = View.Details
                ListView1.GridLines = True
                ' FullRowSelect highlights every column of a clicked row, not only its first cell.
                ListView1.FullRowSelect = True

                Do
                    ' ReadLine returns Nothing once the end of the file is reached, and that ends
                    ' the loop below.
                    TextLine = objStreamReader.ReadLine
                    ' This guard stops the Nothing returned at the end of the file from becoming a
                    ' row. An empty line is still a row: Split gives one empty string, so the item
                    ' has empty text.
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView1 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Rows are appended and the list is never cleared, so filling the same
                        ' list twice would show every line twice.
                        ListView1.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                ' Close is reached only when the whole file has been read without an exception.
                objStreamReader.Close()
            End If
            ' Reached only when nothing above threw. A file that opens with no lines still gives
            ' True and adds no rows.
            returnvalue = True
        Catch ex As Exception

        End Try

        ' Load ignores this result; the value is only useful to a caller that checks it.
        Return returnvalue
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView2, falls back to textfile2 on an empty path and
    ''' shows any read error in a message. The "|" separator is always forced and rows are appended.
    ''' </summary>
    Private Function Fill_TreeView2(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                ' Load's path is never empty, so textfile2 only matters for a caller passing an
                ' empty string.
                sPath = textfile2
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView2.View = View.Details
                ListView2.GridLines = True
                ListView2.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView2 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Load reads SubItems(0) of row 0 from this list for the subject box, so
                        ' the first line of Matiere.txt decides what it shows.
                        ListView2.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception
            ' The message only reports the error. The function then returns False, and execution
            ' goes on in Load, which fails at its first read of ListView2.
            MessageBox.Show(ex.Message)
        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView3, falls back to textfile3 on an empty path and
    ''' shows any read error in a message. The "|" separator is always forced and rows are appended.
    ''' </summary>
    Private Function Fill_TreeView3(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile3
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ' Details view is needed for the subitems from each line to appear as columns;
                ' other views show only the item text.
                ListView3.View = View.Details
                ListView3.GridLines = True
                ListView3.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView3 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Load needs at least eight rows here, since it reads index 7 for the
                        ' lesson box.
                        ListView3.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception
            ' After this message Load carries on and then throws at its read of row 7 of
            ' ListView3.
            MessageBox.Show(ex.Message)
        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView4 from the file Load passes, OptionResultat.txt, using textfile4 when the path
    ''' is empty. Errors give False with no message, leaving the list as it was.
    ''' </summary>
    Private Function Fill_TreeView4(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile4
            End If
            sSeperator = "|"
            ' If this open fails, the empty Catch below hides the error and ListView4 keeps only
            ' the rows it already had.
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView4.View = View.Details
                ListView4.GridLines = True
                ListView4.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView4 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView4.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView5 from QuestionRectangle.txt when called from Load, one row per line split on
    ''' "|". It reports failure only through a False result and falls back to textfile5 for an empty
    ''' path.
    ''' </summary>
    Private Function Fill_TreeView5(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile5
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView5.View = View.Details
                ListView5.GridLines = True
                ListView5.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView5 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Each line becomes a row whose columns follow its "|" fields in order, so
                        ' a line "a|b" fills the first two columns.
                        ListView5.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Loads QuestionCercle.txt from Load into ListView6, or textfile6 when given an empty path.
    ''' The separator is fixed to "|" and any exception is swallowed, giving False.
    ''' </summary>
    Private Function Fill_TreeView6(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile6
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView6.View = View.Details
                ListView6.GridLines = True
                ListView6.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView6 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView6.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Reads QuestionTrapeze.txt from Load into ListView7, appending rows. It uses textfile7 for an
    ''' empty path and silently returns False if opening or reading throws.
    ''' </summary>
    Private Function Fill_TreeView7(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile7
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView7.View = View.Details
                ListView7.GridLines = True
                ListView7.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView7 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView7.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Appends one ListView8 row per line of QuestionPave.txt from Load, or of textfile8 for an
    ''' empty path. Failures give False with nothing shown to the user.
    ''' </summary>
    Private Function Fill_TreeView8(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile8
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView8.View = View.Details
                ListView8.GridLines = True
                ListView8.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView8 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView8.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView9 from QuestionLosange.txt from Load, with textfile9 as the empty-path
    ''' fallback. It has the same silent error handling as Fill_TreeView4.
    ''' </summary>
    Private Function Fill_TreeView9(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile9
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView9.View = View.Details
                ListView9.GridLines = True
                ListView9.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView9 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView9.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView10 from QuestionTriangle.txt from Load, or textfile10 for an empty path. It
    ''' appends one row per line and returns False silently on any exception.
    ''' </summary>
    Private Function Fill_TreeView10(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile10
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView10.View = View.Details
                ListView10.GridLines = True
                ListView10.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView10 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView10.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView11 from QuestionSphere.txt from Load, or textfile11 for an empty path. Each
    ''' "|" field becomes a column, and errors are swallowed into a False result.
    ''' </summary>
    Private Function Fill_TreeView11(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile11
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView11.View = View.Details
                ListView11.GridLines = True
                ListView11.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView11 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView11.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView12 from QuestionCylindre.txt from Load, or textfile12 for an empty path. It
    ''' returns True on success and False, without a message, on any exception.
    ''' </summary>
    Private Function Fill_TreeView12(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile12
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView12.View = View.Details
                ListView12.GridLines = True
                ListView12.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView12 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView12.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView13, falls back to textfile13 on an empty path and
    ''' shows any read error in a message. Load reads row o of this list, so the file must have
    ''' enough lines.
    ''' </summary>
    Private Function Fill_TreeView13(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                ' Load passes PrimaryQuestionChamp.txt, so this fallback is not reached from Load.
                sPath = textfile13
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView13.View = View.Details
                ListView13.GridLines = True
                ListView13.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView13 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Load takes the item at row o of this list, which is row 0 unless o has
                        ' been set, so at least one line must be read.
                        ListView13.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception
            ' Once this message closes, Load continues and its read of ListView13.Items(o) throws
            ' if no rows were added.
            MessageBox.Show(ex.Message)
        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView14 from QuestionCommerce.txt from Load, or textfile14 for an empty path. It
    ''' appends one row per line and returns False, without a message, if an exception occurs.
    ''' </summary>
    Private Function Fill_TreeView14(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile14
            End If
            sSeperator = "|"
            ' A missing QuestionCommerce.txt throws here and is silently caught, so ListView14
            ' stays empty with no visible sign.
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView14.View = View.Details
                ListView14.GridLines = True
                ListView14.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView14 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ListView14.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Same as Fill_TreeView, but fills ListView15, falls back to textfile15 on an empty path and
    ''' shows any read error in a message. Load reads row r of this list, so the file must have
    ''' enough lines.
    ''' </summary>
    Private Function Fill_TreeView15(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                ' Load's path to Nom.txt is never empty, so textfile15 is not reached from Load.
                sPath = textfile15
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            If IO.File.Exists(sPath) Then
                ListView15.View = View.Details
                ListView15.GridLines = True
                ListView15.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView15 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Load reads row r of this list, so Nom.txt must have more than r lines.
                        ListView15.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception
            ' After this message Load reaches its read of ListView15.Items(r), which throws when
            ' too few rows were added.
            MessageBox.Show(ex.Message)
        End Try

        Return returnvalue
    End Function

    ''' <summary>
    ''' Fills ListView16 the same way from the given path, or from textfile16 when the path is
    ''' empty. It forces the "|" separator, appends rows, and swallows any exception, returning
    ''' False.
    ''' </summary>
    Private Function Fill_TreeView16(Optional ByVal sPath As String = "\SYVEBEX\Questionnaire\Devoir\DevoirMaternelle.txt", Optional ByVal sSeperator As String = "|") As Boolean
        Dim TextLine As String = ""
        Dim BreakLine() As String
        Dim objStreamReader As StreamReader
        Dim lvItem As ListViewItem
        Dim returnvalue As Boolean = False
        Dim arrLines As New ArrayList()
        Try
            If Len(sPath) = 0 Then
                sPath = textfile16
            End If
            sSeperator = "|"
            objStreamReader = New StreamReader(sPath)
            ' As in the other fill functions, this check comes after the reader has already opened
            ' the file.
            If IO.File.Exists(sPath) Then
                ListView16.View = View.Details
                ListView16.GridLines = True
                ListView16.FullRowSelect = True

                Do
                    TextLine = objStreamReader.ReadLine
                    If Not (TextLine Is Nothing) Then
                        'Split the values from literline
                        BreakLine = TextLine.Split(New Char() {CChar(sSeperator)})

                        ' Add the each value to ListView16 as a literline from the top
                        lvItem = New ListViewItem(BreakLine)
                        ' Rows are appended to whatever ListView16 already holds, with the same
                        ' field-to-column mapping as the other lists.
                        ListView16.Items.Add(lvItem)
                    End If
                Loop Until TextLine Is Nothing
                objStreamReader.Close()
            End If
            returnvalue = True
        Catch ex As Exception

        End Try

        Return returnvalue
    End Function
End Class
